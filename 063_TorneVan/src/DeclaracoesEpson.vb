''' <summary>
''' Declarations of the Epson fiscal printer driver (InterfaceEpson.dll). Strings are passed as
''' Visual Basic passes them to a DLL: the driver writes its answers into the space-filled strings
''' in place; money goes as digits with the number of decimals apart. 0 = OK.
''' </summary>
Partial Module ClassesEpson
    Public Declare Function EPSON_Config_Forma_Pagamento Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function EPSON_Config_Habilita_CAT52_Auto Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Config_Habilita_EAD Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Config_Horario_Verao Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Config_Mensagem_Aplicacao_Auto Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function EPSON_Config_Relatorio_Gerencial Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Fiscal_Abrir_Cupom Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function EPSON_Fiscal_Cancelar_Cupom Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Fiscal_Cancelar_Item Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Fiscal_Desconto_Acrescimo_Item Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function EPSON_Fiscal_Desconto_Acrescimo_Subtotal Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function EPSON_Fiscal_Fechar_Cupom Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function EPSON_Fiscal_Imprimir_Mensagem Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String) As Integer
    Public Declare Function EPSON_Fiscal_Obter_SubTotal Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Fiscal_Pagamento Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function EPSON_Fiscal_Vender_Item Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String, ByVal p9 As String) As Integer
    Public Declare Function EPSON_Impressora_Abrir_Gaveta Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Impressora_Cortar_Papel Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_NaoFiscal_Abrir_CCD Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Abrir_Comprovante Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Abrir_Relatorio_Gerencial Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Cancelar_CCD Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Cancelar_Comprovante Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_NaoFiscal_Fechar_CCD Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Fechar_Comprovante Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Fechar_Relatorio_Gerencial Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Fundo_Troco Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Imprimir_15Linhas Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String, ByVal p9 As String, ByVal p10 As String, ByVal p11 As String, ByVal p12 As String, ByVal p13 As String, ByVal p14 As String, ByVal p15 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Imprimir_Linha Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Imprimir_LinhaEX Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Pagamento Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Sangria Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function EPSON_NaoFiscal_Vender_Item Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function EPSON_Obter_Arquivo_Binario_MF Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Contadores Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Impressora Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Jornada Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_MF_MFD Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Ultima_RZ Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Dados_Usuario Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Data_Hora_Jornada Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Estado_Cupom Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Estado_Horario_Verao Lib "InterfaceEpson.dll" (ByRef p1 As Integer) As Integer
    Public Declare Function EPSON_Obter_Estado_Impressora Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Estado_ImpressoraEX Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function EPSON_Obter_GT Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Hora_Relogio Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Numero_ECF_Loja Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Numero_Ultimo_Item Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Numero_Usuario Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Tabela_Aliquotas Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Tabela_Pagamentos Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Tabela_Relatorios_Gerenciais Lib "InterfaceEpson.dll" (ByVal p1 As String) As Integer
    Public Declare Function EPSON_Obter_Versao_SWBasico Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function EPSON_RelatorioFiscal_Abrir_Dia Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_RelatorioFiscal_LeituraX Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_RelatorioFiscal_Leitura_MF Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String) As Integer
    Public Declare Function EPSON_RelatorioFiscal_RZ Lib "InterfaceEpson.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function EPSON_Serial_Abrir_PortaEx Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Serial_Fechar_Porta Lib "InterfaceEpson.dll" () As Integer
    Public Declare Function EPSON_Serial_Obter_Estado_Com Lib "InterfaceEpson.dll" () As Integer
End Module
