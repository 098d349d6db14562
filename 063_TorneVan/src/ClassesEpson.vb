' Holds the shared state for an Epson fiscal printer and prints payments received as non-fiscal
' receipts. The receipt routine opens a receipt, records an item and its payments, then closes it.
' If opening, a payment or closing returns a nonzero code, it cancels the receipt and returns
' False.
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Data.OleDb
Imports System.ServiceProcess
Imports ClassesMisterChefNet.Configuracoes
Imports MisterNetECF.ClassesEpson
Partial Module ClassesEpson
    Dim ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Dim ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna
    Dim ComCLF As New ClassesFiscais

    ''' <summary>
    ''' The ini value is converted to Boolean, so a missing key gives the default "0", which becomes
    ''' False.
    ''' </summary>
    Dim arzLogECF As Boolean = ComCLS.ReadConfig("ECF", "Log", "0", "C:\ms\misterchefnet\misterchefnet.ini")

    Private Campo1 As String
    Private Campo2 As String
    Private Campo3 As String
    Private Campo4 As String
    Private Campo5 As String
    Private Campo6 As String
    Private Campo7 As String

    ''' <summary>
    ''' The setter discards any value given, so the error text can only change inside this module.
    ''' </summary>
    Public Property ExibeErro() As String
        Get
            Return EpsonRetornoErro
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Private EpsonRetornoErro As String = ""

    ''' <summary>
    ''' Like ExibeErro, the setter is empty, so assignments to this property have no effect.
    ''' </summary>
    Public Property ExibeRetorno() As String
        Get
            Return EpsonRetornoTexto
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    ''' <summary>
    ''' A 3000-space string, which is also the starting value of EpsonRetornoTexto.
    ''' </summary>
    Private EpsonRetornoTextoFixo As String = Space(3000)

    Private EpsonRetornoTexto As String = EpsonRetornoTextoFixo

    Public Aliquotas_Z(20) As Aliquotas_Z1
    Public BASE_ICMS_Z(24) As BASE_ICMS_Z1

    Private textoCampo(15) As PalavraECF

    ''' <summary>
    ''' Nothing in the Try block can fail, so the function always returns True.
    ''' </summary>
    Public Function EpsonAlteraRegistry() As Boolean
        Dim spRet As Boolean = False
        Try
            spRet = True
        Catch ex As Exception

        End Try
        Return spRet
    End Function

    ''' <summary>
    ''' Resets all seven Campo fields to empty strings.
    ''' </summary>
    Private Sub CampoErase()
        Try
            Campo1 = ""
            Campo2 = ""
            Campo3 = ""
            Campo4 = ""
            Campo5 = ""
            Campo6 = ""
            Campo7 = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every receipt is opened and closed with code 0. For uf "AL", each
    ''' payment is printed on its own receipt, with one item for that payment's value. For any other
    ''' uf, one receipt holds the total as a single item, and every payment is applied to it.
    ''' </summary>
    Public Function EpsonRecebimentoAssinadasNaoFiscal(total As String, tiposPagamento As List(Of TipoPagamento), uf As String) As Boolean
        frmClear(-1) 'limpar campos

        Dim QuantidadeCasasDecimais As Integer = 2

        Dim res As Integer

        If uf = "AL" Then
            For i As Integer = 0 To tiposPagamento.Count - 1


                'pegar casas decimais do total
                Dim arrValor As String() = total.Split(","c)
                ' The number of decimals is the length of the text after the last comma. For
                ' example, "150,5" gives 1, and "150" keeps the default of 2.
                If arrValor.Length > 1 Then
                    QuantidadeCasasDecimais = arrValor(arrValor.Length - 1).Length
                End If

                'abrir nao fiscal
                res = 0
                ' A failed open is followed by a cancel call, and the loop stops at this payment.
                res = EPSON_NaoFiscal_Abrir_Comprovante("", "", "", "", 0)
                If res <> 0 Then
                    res = 0
                    res = EPSON_NaoFiscal_Cancelar_Comprovante()
                    Return False
                End If
                'pagamento
                Dim tp As TipoPagamento = tiposPagamento(i)
                res = 0
                ' Commas and dots are removed, so a formatted "12,50" is sent as "1250" with the
                ' decimal count passed separately.
                res = EPSON_NaoFiscal_Vender_Item(Config.NumOutrosRecebimentos, ComCLS.C_moneyCampo(tp.Valor).ToString.Replace(",", "").Replace(".", ""), QuantidadeCasasDecimais)
                res = 0
                res = EPSON_NaoFiscal_Pagamento(tp.Descricao, ComCLS.C_moneyCampo(tp.Valor).ToString.Replace(",", "").Replace(".", ""), QuantidadeCasasDecimais, "", "")
                If res <> 0 Then
                    res = 0
                    res = EPSON_NaoFiscal_Cancelar_Comprovante()
                    Return False
                End If
                'fechar nao fiscal
                res = 0
                ' If closing fails on a later payment, receipts already closed for earlier
                ' payments stay printed.
                res = EPSON_NaoFiscal_Fechar_Comprovante(True)
                If res <> 0 Then
                    res = 0
                    res = EPSON_NaoFiscal_Cancelar_Comprovante()
                    Return False
                End If
            Next
        Else
            'pegar casas decimais do total
            Dim arrValor As String() = total.Split(","c)
            If arrValor.Length > 1 Then
                QuantidadeCasasDecimais = arrValor(arrValor.Length - 1).Length
            End If

            'abrir nao fiscal
            res = 0
            res = EPSON_NaoFiscal_Abrir_Comprovante("", "", "", "", 0)
            If res <> 0 Then
                res = 0
                res = EPSON_NaoFiscal_Cancelar_Comprovante()
                Return False
            End If
            res = 0
            ' The item is the full total, while the payments below are sent one by one against
            ' this same receipt.
            res = EPSON_NaoFiscal_Vender_Item(Config.NumOutrosRecebimentos, ComCLS.C_moneyCampo(total).ToString.Replace(",", "").Replace(".", ""), QuantidadeCasasDecimais)
            For i As Integer = 0 To tiposPagamento.Count - 1
                Dim tp As TipoPagamento = tiposPagamento(i)
                res = 0
                ' The first payment that returns a nonzero code cancels the whole receipt,
                ' including the payments already sent.
                res = EPSON_NaoFiscal_Pagamento(tp.Descricao, ComCLS.C_moneyCampo(tp.Valor).ToString.Replace(",", "").Replace(".", ""), QuantidadeCasasDecimais, "", "")
                If res <> 0 Then
                    res = 0
                    res = EPSON_NaoFiscal_Cancelar_Comprovante()
                    Return False
                End If
            Next
            'fechar nao fiscal
            res = 0
            res = EPSON_NaoFiscal_Fechar_Comprovante(True)
            If res <> 0 Then
                res = 0
                res = EPSON_NaoFiscal_Cancelar_Comprovante()
                Return False
            End If
        End If
        Return True
    End Function


End Module
