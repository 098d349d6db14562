' Handles two steps for the ordering screens: settling a pending counter order and deciding where
' an order ticket prints. BalcaoPendenteF8 runs the Balcao_Pendente_F8 lookup through
' ProcuraCampoBD1, then reads the shared value Retorno1 to choose between CupomBalcaoUpdate and
' NumeroCancelaConta. ValidaImpressoBoqueta reads the per-service station flags from Config,
' builds an Impresso_Boqueta_Seleciona_Produtos command as text and passes it with the header tag
' to ImprimeBoqueta. Both functions use the store number in ConfigLoja. Both catch any exception,
' show its message in a message box and then return the Boolean default of False.
Imports Util
Imports Util.Conversoes.Converters
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.DirectoryServices
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Transactions
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Objetos
Imports ClassesMisterChefNet.Objetos.Pessoa_TO
Imports ClassesMisterChefNet.Validacao.Uteis
Imports ClassesMisterChefNet.Persistencia
Imports ClassesMisterChefNet.Objetos.Sefaz
Imports ClassesMisterChefNet.Objetos.SAT
Imports ClassesMisterChefNet.Objetos.Fidelidade_TO
Imports ClassesMisterChefNet.Objetos.ArquivoCSV

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Moves a pending counter order to another ticket or cancels it. Returns True only when the
    ''' lookup and the chosen move or cancel all succeed.
    ''' </summary>
    Public Function BalcaoPendenteF8(ByVal StringConnR As String, ByVal Cupom As String, ByVal Origem As String, ByVal Destino As String, ByVal Operador As String, ByVal Motivo As String, ByVal Caixa As String) As Boolean

        Try
            ' The whole command is built as text, with Cupom passed through crtNumero. A failed
            ' lookup returns False before any move or cancel is attempted, so nothing has been
            ' changed when this path is taken.
            If Not ProcuraCampoBD1("Rows", StringConnR, "Execute Balcao_Pendente_F8 " & crtNumero(Cupom), False, True) Then
                Return False
            End If

            ' The branch rests on Retorno1 as it stands right after the Balcao_Pendente_F8 lookup.
            ' A nonzero value moves the order to the Destino ticket, and zero cancels the Origem
            ' ticket.
            If CDbl2(Retorno1) <> 0 Then
                ' Only Cupom and Destino reach the move. Origem is ignored on this branch and is
                ' used only by the cancel below.
                If Not CupomBalcaoUpdate(StringConnR, Cupom, Destino) Then
                    Return False
                End If
            Else
                ' The cancellation is recorded against Origem, not Cupom. It uses the current
                ' time, the configured cashier date and "Balcao" as the source.
                If Not NumeroCancelaConta(Configuracoes.Config.ConexaoDadosLocal, StringConnR, Origem, Motivo, Operador, ConfigLoja, Now, Configuracoes.Config.ConfigDataCaixa, False, Caixa, "Balcao", True, Nothing, "", "") Then
                    ' A failed cancel is reported only as False. The caller gets no message and
                    ' cannot tell it apart from a failed lookup.
                    Return False
                End If
            End If
            ' Success is set only here. An early Return False or an exception leaves the function
            ' at its default of False, so callers also get False after the message box.
            BalcaoPendenteF8 = True

        Catch ex As Exception
            ' No rollback or retry follows. The caller sees the same False it would get from a
            ' failed lookup, move or cancel.
            MsgBox(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Works out which print stations get the order ticket for the service type in TelaTP, then
    ''' prints it. Returns True when nothing needs printing or printing succeeds, and False when
    ''' printing fails or an exception is shown.
    ''' </summary>
    Public Function ValidaImpressoBoqueta(ByVal ConnR As String, ByVal arzMesa As String, ByVal arzTerminal As String, ByVal arzRotina As String, ByVal TelaTP As String, ByVal arqINI As String, ByVal arzRecebimento As Boolean, ByVal CupomEntrega As String, ByVal SetorSelecionado As SetorTO, Optional ByVal Cliente As String = "", Optional ByVal Endereco As String = "", Optional ByVal Bairro As String = "", Optional ByVal Telefone As String = "", Optional ByVal Observacao As String = "", Optional ByVal numeroEndereco As String = "", Optional ByVal DtPrevistaEntrega As String = "", Optional ByVal EntregaRetiradaBalcao As Boolean = False) As Boolean
        Try
            ' ployVai starts False and becomes True as soon as any station flag is set in
            ' whichever service block matches. It alone decides whether the product selection and
            ' printing below run at all.
            Dim ployVai As Boolean = False
            ' This is the header tag for the ticket. Stations go into strTAG2 to strTAG14, with
            ' COZINHA in strTAG13 and NENHUM in strTAG14.
            Dim strTAG As String = "BOQUETA"
            ' Unused tags stay empty strings and are still passed to the procedure. This keeps
            ' every argument in its fixed position whatever the stations chosen.
            Dim strTAG2 As String = ""
            Dim strTAG3 As String = ""
            Dim strTAG4 As String = ""
            Dim strTAG5 As String = ""
            Dim strTAG6 As String = ""
            Dim strTAG7 As String = ""
            Dim strTAG8 As String = ""
            Dim strTAG9 As String = ""
            Dim strTAG10 As String = ""
            Dim strTAG11 As String = ""
            Dim strTAG12 As String = ""
            Dim strTAG13 As String = ""
            Dim strTAG14 As String = ""

            ' Mesa, Cartão/Cartao and Entrega compare the whole name, ignoring case. Each block
            ' needs its master flag on, and every station flag inside it fills its own tag, so
            ' several stations can be chosen at once.
            If UCase(TelaTP) = UCase("Mesa") And Config.Config_Boqueta_Imprimir_Mesa = True Then
                If Config.Config_Boqueta_Imprimir_Mesa_Bar Then
                    strTAG2 = "BAR"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Copa Then
                    strTAG3 = "COPA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Copa2 Then
                    strTAG4 = "COPA 2"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Copa3 Then
                    strTAG5 = "COPA 3"
                    ployVai = True
                End If
                ' COZINHA and NENHUM are checked between COPA 3 and COPA 4, but they land in
                ' strTAG13 and strTAG14. Each flag writes its own variable, so the order of the
                ' checks never changes which slot a station fills.
                If Config.Config_Boqueta_Imprimir_Mesa_Cozinha Then
                    strTAG13 = "COZINHA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Nenhum Then
                    strTAG14 = "NENHUM"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Copa4 Then
                    strTAG6 = "COPA 4"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Copa5 Then
                    strTAG7 = "COPA 5"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Mesa_Copa6 Then
                    strTAG8 = "COPA 6"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Mesa_Copa7 Then
                    strTAG9 = "COPA 7"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Mesa_Copa8 Then
                    strTAG10 = "COPA 8"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Mesa_Copa9 Then
                    strTAG11 = "COPA 9"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Mesa_Copa10 Then
                    strTAG12 = "COPA 10"
                    ployVai = True
                End If

            End If
            ' Both spellings are accepted, so the card screen matches with or without the accent.
            If (UCase(TelaTP) = UCase("Cartão") Or UCase(TelaTP) = UCase("Cartao")) And Config.Config_Boqueta_Imprimir_Cartao = True Then
                ' The card block sets the same tag variables as the other blocks. Its result
                ' depends only on the Cartao flags and not on any Mesa settings.
                If Config.Config_Boqueta_Imprimir_Cartao_Bar Then
                    strTAG2 = "BAR"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Copa Then
                    strTAG3 = "COPA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Copa2 Then
                    strTAG4 = "COPA 2"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Copa3 Then
                    strTAG5 = "COPA 3"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Cozinha Then
                    strTAG13 = "COZINHA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Nenhum Then
                    strTAG14 = "NENHUM"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Copa4 Then
                    strTAG6 = "COPA 4"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Copa5 Then
                    strTAG7 = "COPA 5"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Cartao_Copa6 Then
                    strTAG8 = "COPA 6"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Cartao_Copa7 Then
                    strTAG9 = "COPA 7"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Cartao_Copa8 Then
                    strTAG10 = "COPA 8"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Cartao_Copa9 Then
                    strTAG11 = "COPA 9"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Cartao_Copa10 Then
                    strTAG12 = "COPA 10"
                    ployVai = True
                End If
            End If

            ' Unlike the other service types, counter and contingency match by substring, so any
            ' TelaTP containing "Balcão" or "Contingência" takes this branch.
            If (InStr(UCase(TelaTP), UCase("Balcão")) <> 0 Or InStr(UCase(TelaTP), UCase("Contingência")) <> 0) And Config.Config_Boqueta_Imprimir_Balcao = True Then
                ' The four service blocks are separate If statements, not ElseIf. Mesa, Cartão and
                ' Entrega need an exact match, and none of those words contains Balcão or
                ' Contingência, so at most one block fills the tags for a given TelaTP.
                If Config.Config_Boqueta_Imprimir_Balcao_Bar Then
                    strTAG2 = "BAR"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Copa Then
                    strTAG3 = "COPA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Copa2 Then
                    strTAG4 = "COPA 2"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Copa3 Then
                    strTAG5 = "COPA 3"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Cozinha Then
                    strTAG13 = "COZINHA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Nenhum Then
                    strTAG14 = "NENHUM"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Copa4 Then
                    strTAG6 = "COPA 4"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Copa5 Then
                    strTAG7 = "COPA 5"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Balcao_Copa6 Then
                    strTAG8 = "COPA 6"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Balcao_Copa7 Then
                    strTAG9 = "COPA 7"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Balcao_Copa8 Then
                    strTAG10 = "COPA 8"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Balcao_Copa9 Then
                    strTAG11 = "COPA 9"
                    ployVai = True
                End If

                If Config.Config_Boqueta_Imprimir_Balcao_Copa10 Then
                    strTAG12 = "COPA 10"
                    ployVai = True
                End If
            End If

            ' The delivery block must match "Entrega" exactly. A TelaTP such as "Entrega Rápida"
            ' matches no block, so ployVai stays False and the function returns True without
            ' printing.
            If UCase(TelaTP) = UCase("Entrega") And Config.Config_Boqueta_Imprimir_Entrega = True Then
                If Config.Config_Boqueta_Imprimir_Entrega_Bar Then
                    strTAG2 = "BAR"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa Then
                    strTAG3 = "COPA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa2 Then
                    strTAG4 = "COPA 2"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa3 Then
                    strTAG5 = "COPA 3"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Cozinha Then
                    strTAG13 = "COZINHA"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Nenhum Then
                    strTAG14 = "NENHUM"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa4 Then
                    strTAG6 = "COPA 4"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa5 Then
                    strTAG7 = "COPA 5"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa6 Then
                    strTAG8 = "COPA 6"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa7 Then
                    strTAG9 = "COPA 7"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa8 Then
                    strTAG10 = "COPA 8"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa9 Then
                    strTAG11 = "COPA 9"
                    ployVai = True
                End If
                If Config.Config_Boqueta_Imprimir_Entrega_Copa10 Then
                    strTAG12 = "COPA 10"
                    ployVai = True
                End If
            End If

            ' Nothing is selected or printed unless at least one station flag was set, and
            ' "NENHUM" counts as one here. A master flag with no stations turned on still returns
            ' True.
            If ployVai Then
                Dim strSelectProdutos As String
                Dim Todos As Boolean


                If UCase(TelaTP) = UCase("Entrega") Then
                    ' Every product is printed again only on a relaunch, that is when
                    ' arzRecebimento is False and the store turns the option on.
                    If Config.Config_Entrega_Imprimir_Todos_Produtos_Relancamento = True And arzRecebimento = False Then
                        Todos = True
                    Else
                        Todos = False
                    End If

                ElseIf UCase(TelaTP) = UCase("Balcão") Then
                    If Config.Config_Balcao_Imprimir_Todos_Produtos_Relancamento = True And arzRecebimento = False Then
                        Todos = True
                    Else
                        Todos = False
                    End If
                Else
                    ' Mesa and card screens never reprint every product, whatever the relaunch
                    ' settings say.
                    Todos = False
                End If

                ' The sector name is appended to the header tag and to every chosen station except
                ' NENHUM. Empty tags stay empty, so the procedure sees no station for them.
                ' Example: sector " Salão " turns "BAR" into "BAR Salão" and the header into
                ' "BOQUETA Salão".
                If Not SetorSelecionado Is Nothing Then
                    ' The sector name is trimmed before the check and before it is appended. A
                    ' sector made only of spaces counts as empty and leaves every tag unchanged.
                    If SetorSelecionado.Setor.Trim <> "" Then
                        strTAG += " " & SetorSelecionado.Setor.Trim
                        If strTAG2.Trim <> "" Then
                            strTAG2 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG3.Trim <> "" Then
                            strTAG3 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG4.Trim <> "" Then
                            strTAG4 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG5.Trim <> "" Then
                            strTAG5 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG6.Trim <> "" Then
                            strTAG6 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG7.Trim <> "" Then
                            strTAG7 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG8.Trim <> "" Then
                            strTAG8 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG9.Trim <> "" Then
                            strTAG9 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG10.Trim <> "" Then
                            strTAG10 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG11.Trim <> "" Then
                            strTAG11 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG12.Trim <> "" Then
                            strTAG12 += " " & SetorSelecionado.Setor.Trim
                        End If
                        If strTAG13.Trim <> "" Then
                            strTAG13 += " " & SetorSelecionado.Setor.Trim
                        End If
                    End If
                End If

                strSelectProdutos = "Execute Impresso_Boqueta_Seleciona_Produtos "

                strSelectProdutos += crtNumero(arzMesa)

                strSelectProdutos += "," & crtNumero(arzTerminal)

                strSelectProdutos += "," & crtTexto(strTAG2)

                strSelectProdutos += "," & crtTexto(strTAG3)

                strSelectProdutos += "," & crtTexto(strTAG4)

                strSelectProdutos += "," & crtTexto(strTAG5)

                strSelectProdutos += "," & crtTexto(strTAG13)

                strSelectProdutos += "," & crtTexto(strTAG14)

                strSelectProdutos += "," & crtNumero(ConfigLoja)

                strSelectProdutos += "," & crtBooleano(Todos)

                strSelectProdutos += "," & crtTexto(strTAG6)

                strSelectProdutos += "," & crtTexto(strTAG7)

                strSelectProdutos += "," & crtTexto(strTAG8)

                strSelectProdutos += "," & crtTexto(strTAG9)

                strSelectProdutos += "," & crtTexto(strTAG10)

                strSelectProdutos += "," & crtTexto(strTAG11)

                strSelectProdutos += "," & crtTexto(strTAG12)

                strSelectProdutos += "," & Formata_Booelano_Dados(False)

                'Imprime Boqueta
                If ImprimeBoqueta(ConnR, arzMesa, arzTerminal, strTAG, arqINI, arzRotina, TelaTP, strSelectProdutos, CupomEntrega, Cliente, Endereco, Bairro, Telefone, Observacao, numeroEndereco, DtPrevistaEntrega, EntregaRetiradaBalcao) = False Then
                    ' A failed print returns False without a message box here. Any message comes
                    ' from ImprimeBoqueta itself.
                    Return False
                End If

            End If

            ' True is reached both after a successful print and when no station was chosen. That
            ' includes a TelaTP that matches no service type, or a service whose master flag is
            ' off.
            Return True

        Catch ex As Exception
            ' After the message box closes, the function ends without setting its result. An
            ' exception while building the tags or printing therefore returns False.
            MsgBox(ex.Message)

        End Try


    End Function


End Class
End Namespace
