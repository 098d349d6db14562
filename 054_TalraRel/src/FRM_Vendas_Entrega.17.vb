' Holds part of the delivery sales form's logic: registering a customer from a typed phone,
' checking the product list for a flagged line, and computing the surcharge when fraction items
' are billed at their highest price. TelaCadastro drives a confirmation-and-dialog flow and, on
' success, feeds the new customer code back through EnterTelefone. ObtemAcrescimoProdutosFracoes
' reads stored movement rows, groups them by fraction and returns the extra amount through a ByRef
' argument.
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Entidades.Enumeradores
Imports ClassesDraveDex.Entidades.Vendas
Imports System.Data
Imports ClassesDraveDex.Entidades
Imports ClassesDraveDex.Entidades.Vendedores
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Entidades.Clientes
Imports ClassesDraveDex.Entidades.Produtos
Imports ClassesDraveDex.Entidades.Vasilhames
Imports TalraRel.FuncoesDados
Imports ClassesDraveDex.Entidades.Fidelidade
Imports DevExpress.XtraEditors

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controles"

    ''' <summary>
    ''' With no current customer, the typed input is validated and a confirmation is asked only when
    ''' TcEnter is set. With a customer already chosen, the user confirms registering another with
    ''' the same phone, and Valida_F8 must then pass. Returns True only when every step succeeds;
    ''' exceptions are shown and logged, and False is returned.
    ''' </summary>
    Private Function TelaCadastro(Telefone As String, TcEnter As Boolean, Cliente As String, ModoBackGround As Boolean) As Boolean

        Dim res = False
        Try

            ' The input box stays disabled for the whole flow; the Finally block calls LimpaeFoco
            ' on every exit path, including early Returns.
            txtInputDado.Enabled = False
            If Cliente = "" Then
                If Not ValidaEmDigitacao(False, ModoBackGround) Then Return False
                If TcEnter = True Then
                    If MontaMsgBox("Cadastrar novo cliente ?", vbYesNo, Config.paf_nome) = vbNo Then
                        Return False
                    End If

                End If
                If TelaClientesEntrega(Telefone, "", False, Cliente, False, False) = False Then
                    Return False
                End If

            Else
                If MontaMsgBox("Cadastrar novo cliente com mesmo telefone ?", vbYesNo, Config.paf_nome) = vbNo Then
                    Return False
                End If
                If TelaClientesEntrega(Telefone, "", True, Cliente, False, False) = False Then
                    Return False
                Else
                    If Valida_F8() = False Then Return False
                End If

            End If

            ' The code of the just-registered customer is written to the box and, with TcEnter,
            ' processed as a customer code.
            txtInputDado.Text = ComCLS.NewRegistroCadastrado
            If TcEnter Then
                If EnterTelefone("Código Cliente", txtInputDado.Text, 0, False, False) = False Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)

        End Try
        Return res

    End Function

    ''' <summary>
    ''' Returns True at the first line with image index 2 whose seventh subitem is numeric. An empty
    ''' list or an error gives False.
    ''' </summary>
    Private Function VerificaLancoProduto() As Boolean
        VerificaLancoProduto = False
        Dim cont As Integer
        Try
            For cont = 0 To lstProduto.Items.Count - 1
                If lstProduto.Items.Item(cont).ImageIndex = 2 And IsNumeric(lstProduto.Items(cont).SubItems(6).Text.ToString) Then
                    Return True
                End If
            Next
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When the setting is off, returns True at once and leaves pAcrescimo as it was.
    ''' </summary>
    Private Function ObtemAcrescimoProdutosFracoes(pTotal As Decimal, ByRef pAcrescimo As Decimal, pTaxaServico As Decimal, pMesa As Integer, pCupomEntrega As Integer) As Boolean

        Dim pSql As String = ""

        If Not Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
            Return True
        End If

        pSql = "SELECT "
        pSql &= "* "
        pSql &= "FROM "
        pSql &= "[Movimentação] "
        pSql &= "WHERE "
        ' Table and coupon numbers are integers, so they are concatenated directly into the query.
        pSql &= "[Mesa] = " & pMesa
        pSql &= " AND [Nº Cupom Entrega] = " & pCupomEntrega & " AND [ID_FRACAO] > 0 "
        pSql &= "ORDER BY [ID_FRACAO], [Contador Inteiros] "

        Try

            Dim pDataTabela = ComCLS.GetDataTable(Config.ConexaoDados, pSql, True)

            Dim vdw As DataView = pDataTabela.DefaultView
            ' Distinct fraction ids, one per group of rows.
            Dim dt = vdw.ToTable(True, "ID_FRACAO")

            Dim pAcrescimos As Decimal = 0

            For Each lrow As DataRow In dt.Rows

                Dim table = ComCLS.FiltrarDataTable("ID_FRACAO = " & lrow("ID_FRACAO"), pDataTabela)

                For Each row As DataRow In table.Rows

                    ' Each row is charged the difference to the group's highest original price.
                    ' For example, halves at 30 and 40 with quantity 0.5 give a surcharge of
                    ' 40×0.5−30×0.5 = 5 for the first and 0 for the second.
                    Dim preco As Decimal = table.Compute("MAX([Preço Original])", "ID_FRACAO = " & lrow("ID_FRACAO"))

                    Dim totalMaiorPreco As Decimal = preco * row("Quantidade")
                    Dim total As Decimal = row("Preço Original") * row("Quantidade")
                    If totalMaiorPreco > total Then
                        pAcrescimos += totalMaiorPreco - total
                    End If

                Next

            Next

            ' pAcrescimo is set only on success. On an exception the message is shown and the
            ' function returns False.
            pAcrescimo = FormataPreco(pAcrescimos)

            Return True
        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

        End Try

    End Function

#End Region

End Class
