Option Explicit On

Imports System
Imports System.IO.Ports
Imports System.Text
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Math
Imports System.Convert
Imports System.Resources
Imports System.Threading
Imports System.Windows.Forms

Partial Module ClassesSweda
    ''' <summary>
    ''' Maps a device error number, passed as text, to a Portuguese message that ends in a period.
    ''' Numbers not listed below, including negatives, fractions and anything above 208, get the
    ''' generic text from Case Else. Exceptions from the conversion are handled here and not passed
    ''' to the caller.
    ''' </summary>
    Public Function ConverteErroMsgSweda(ByVal NumeroErro As String) As String
        ' The result is set to Nullo before anything can fail. Every path below that assigns
        ' nothing, such as code 0 or an exception caught at the end, therefore returns whatever
        ' Nullo holds.
        ConverteErroMsgSweda = Nullo

        Try
            ' Val reads leading digits, skips spaces and tabs, stops at the first other character,
            ' and returns a Double. So "12", " 12" and "1 2" all give 12, "12abc" gives 12, and
            ' "abc" and "" both give 0. "&H0A" gives 10 because Val accepts the &H prefix. Val
            ' always uses the period as the decimal separator, whatever the locale. A fraction
            ' such as "7.9" matches no Case and falls to Case Else, while "8.0" equals 8 and
            ' matches.
            Select Case Val(NumeroErro)

                ' Zero matches here and assigns nothing, so the function returns Nullo and not the
                ' generic text that unlisted numbers get. If this case were removed, 0 would go to
                ' Case Else, and so would empty or non-numeric input that Val reads as 0.
                Case 0

                ' Select Case tests the cases in order and takes the first match. Each number may
                ' appear only once, because a second Case with the same number would never be
                ' reached. The Case values are the numbers read from the input, not positions, so
                ' their order does not change which text is returned as long as they stay unique.
                Case 1 'COMANDO INVÁLIDO.
                    ConverteErroMsgSweda = "COMANDO INVÁLIDO."
                Case 2 'ERRO DESCONHECIDO.
                    ConverteErroMsgSweda = "ERRO DESCONHECIDO."
                Case 3 'NÚMERO DE PARÂMETRO INVÁLIDO.
                    ConverteErroMsgSweda = "NÚMERO DE PARÂMETRO INVÁLIDO."
                Case 4 'TIPO DE PARÂMETRO INVÁLIDO.
                    ConverteErroMsgSweda = "TIPO DE PARÂMETRO INVÁLIDO."
                Case 5 'TODAS ALÍQUOTAS JÁ PROGRAMADAS.
                    ConverteErroMsgSweda = "TODAS ALÍQUOTAS JÁ PROGRAMADAS."
                Case 6 'TOTALIZADOR NÃO FISCAL JÁ PROGRAMADO.
                    ConverteErroMsgSweda = "TOTALIZADOR NÃO FISCAL JÁ PROGRAMADO."
                Case 7 'POSIÇÃO NÃO PERMITIDA NO GT.
                    ConverteErroMsgSweda = "POSIÇÃO NÃO PERMITIDA NO GT."

                Case 8 'Cupom fiscal fechado
                    ConverteErroMsgSweda = "CUPOM FISCAL FECHADO."
                Case 9 'ECF Ocupado
                    ConverteErroMsgSweda = "ECF OCUPADO."
                Case 10 'Impressora em erro (API)
                    ConverteErroMsgSweda = "IMPRESSORA EM ERRO."
                Case 11 'Impressora sem papel
                    ConverteErroMsgSweda = "IMPRESSORA SEM PAPEL."
                Case 12 'Impressora com cabeça levantada
                    ConverteErroMsgSweda = "IMPRESSORA COM CABEÇA LEVANTADA."
                Case 13 'Impressora offline
                    ConverteErroMsgSweda = "IMPRESSORA OFF LINE."
                Case 14 'Timeout
                    ConverteErroMsgSweda = "TIMEOUT."

                Case 15 'Terminador de string faltando
                    ConverteErroMsgSweda = "TERMINADOR DE STRING FALTANDO."
                Case 16 'Acrécimo ou desconto maior que o total do cupom fiscal
                    ConverteErroMsgSweda = "ACRÉSCIMO OU DESCONTO MAIOR QUE O TOTAL DO CUPOM FISCAL."
                Case 17 'Cupom fiscal sem item vendido
                    ConverteErroMsgSweda = "CUPOM FISCAL SEM ITEM VENDIDO."
                Case 18 'Comando não efetivado
                    ConverteErroMsgSweda = "COMANDO NÃO EFETIVADO."
                Case 19 'Sem espaço para novas formas de pagamento
                    ConverteErroMsgSweda = "SEM ESPAÇO PARA NOVAS FORMAS DE PAGAMENTO."
                Case 20 'Forma de pagamento não programada
                    ConverteErroMsgSweda = "FORMA DE PAGAMENTO NÃO PROGRAMADA."
                Case 21 'Índice maior que o número de forma de pagamento programada
                    ConverteErroMsgSweda = "ÍNDICE MAIOR QUE NÚMERO DE FORMA DE PAGAMENTO."
                Case 22 'Formas de pagamento encerradas (Valor = 0,00)
                    ConverteErroMsgSweda = "FORMAS DE PAGAMENTO ENCERRADAS."
                Case 23 'Cupom não totalizado
                    ConverteErroMsgSweda = "CUPOM NÃO TOTALIZADO."
                ' 7Fh is hexadecimal for 127 decimal, the value the text repeats in brackets.
                Case 24 '< > Comando maior que 7Fh (127d)
                    ConverteErroMsgSweda = "COMANDO MAIOR QUE 7Fh (127d)."
                Case 25 'Cupom fiscal aberto e sem ítem
                    ConverteErroMsgSweda = "CUPOM FISCAL ABERTO E SEM ÍTEM."
                Case 26 'Cancelamento não imediatamente apos
                    ConverteErroMsgSweda = "CANCELAMENTO NÃO IMEDIATAMENTE APÓS."
                Case 27 'Cancelamento já efetuado
                    ConverteErroMsgSweda = "CANCELAMENTO JÁ EFETUADO."
                Case 28 'Comprovante de crédito ou débito não permitido ou já emitido para a operação.
                    ConverteErroMsgSweda = "COMPROVANTE DE CRÉDITO OU DÉBITO NÃO PERMITIDO OU JÁ EMITIDO."
                Case 29 'Meio de pagamento não permite TEF
                    ConverteErroMsgSweda = "MEIO DE PAGAMENTO NÃO PERMITE TEF."
                Case 30 'Sem comprovante não fiscal aberto
                    ConverteErroMsgSweda = "SEM COMPROVANTE NÃO FISCAL ABERTO."
                Case 31 'Comprovante de crédito ou débito já aberto
                    ConverteErroMsgSweda = "COMPROVANTE DE CRÉDITO OU DÉBITO JÁ ABERTO."
                Case 32 'Reimpressão não permitida
                    ConverteErroMsgSweda = "REIMPRESSÃO NÃO PERMITIDA."
                Case 33 'Comprovante não fiscal já aberto
                    ConverteErroMsgSweda = "COMPROVANTE NÃO FISCAL JÁ ABERTO."
                Case 34 'Totalizador não fiscal não programado
                    ConverteErroMsgSweda = "TOTALIZADOR NÃO FISCAL NÃO PROGRAMADO."
                Case 35 'Cupom não fiscal sem ítem vendido
                    ConverteErroMsgSweda = "CUPOM NÃO FISCAL SEM ÍTEM VENDIDO."
                Case 36 'Acréscimo ou desconto maior que total do CNF
                    ConverteErroMsgSweda = "ACRÉSCIMO E DESCONTO MAIOR QUE TOTAL CNF."
                Case 37 'Meio de pagamento não indicado
                    ConverteErroMsgSweda = "MEIO DE PAGAMENTO NÃO INDICADO."
                Case 38 'Meio de pagamento diferente do total do recibo
                    ConverteErroMsgSweda = "MEIO DE PAGAMENTO DIFERENTE DO TOTAL DO RECEBIMENTO."
                Case 39 'Não permitido mais que uma sangria ou suprimento
                    ConverteErroMsgSweda = "NÃO PERMITIDO MAIS DE UMA SANGRIA OU SUPRIMENTO."
                Case 40 'Relatório gerencial já programado
                    ConverteErroMsgSweda = "RELATÓRIO GERENCIAL JÁ PROGRAMADO."
                Case 41 'Relatório gerencial não programado
                    ConverteErroMsgSweda = "RELATÓRIO GERENCIAL NÃO PROGRAMADO."
                Case 42 'Relatório gerencial não permitido
                    ConverteErroMsgSweda = "RELATÓRIO GERENCIAL NÃO PERMITIDO."
                Case 43 'MFD não inicializada
                    ConverteErroMsgSweda = "MFD NÃO INICIALIZADA."
                Case 44 'MFD ausente
                    ConverteErroMsgSweda = "MFD AUSENTE."
                Case 45 'MFD sem número de série
                    ConverteErroMsgSweda = "MFD SEM NÚMERO DE SÉRIE."
                Case 46 'MFD já inicializada
                    ConverteErroMsgSweda = "MFD JÁ INICIALIZADA."
                Case 47 'MFD lotada
                    ConverteErroMsgSweda = "MFD LOTADA."
                Case 48 'Cupom não fiscal aberto
                    ConverteErroMsgSweda = "CUPOM NÃO FISCAL ABERTO."
                Case 49 'Memória fiscal desconectada
                    ConverteErroMsgSweda = "MEMÓRIA FISCAL DESCONECTADA."
                Case 50 'Memória fiscal sem número de série da MFD
                    ConverteErroMsgSweda = "MEMÓRIA FISCAL SEM NÚMERO DE SÉRIE DA MFD."
                Case 51 'Memória fiscal lotada
                    ConverteErroMsgSweda = "MEMÓRIA FISCAL LOTADA."
                Case 52 'Data inicial inválida
                    ConverteErroMsgSweda = "DATA INICIAL INVÁLIDA."
                Case 53 'Data final inválida
                    ConverteErroMsgSweda = "DATA FINAL INVÁLIDA."
                Case 54 'Número do contador de redução Z inicial inválido
                    ConverteErroMsgSweda = "CONTADOR DE REDUÇÃO Z INICIAL INVÁLIDO."
                Case 55 'Número do contador de redução Z final inválido
                    ConverteErroMsgSweda = "CONTADOR DE REDUÇÃO Z FINAL INVÁLIDO."
                Case 56 'Erro de alocação
                    ConverteErroMsgSweda = "ERRO DE ALOCAÇÃO."
                Case 57 'Dados do RTC incorretos
                    ConverteErroMsgSweda = "DADOS DO RTC INCORRETOS."
                Case 58 'Data anterior ao último documento emitido
                    ConverteErroMsgSweda = "DATA ANTERIOR AO ÚLTIMO DOCUMENTO EMITIDO."
                Case 59 'Fora de intervenção técnica
                    ConverteErroMsgSweda = "FORA DE INTERVENÇÃO TÉCNICA."
                Case 60 'Comando não permitido em intervenção técnica
                    ConverteErroMsgSweda = "EM INTERVENÇÃO TÉCNICA."
                Case 61 'Erro na memória de trabalho
                    ConverteErroMsgSweda = "ERRO NA MEMÓRIA DE TRABALHO."
                Case 62 'Já houve movimento no dia
                    ConverteErroMsgSweda = "JÁ HOUVE MOVIMENTO NO DIA."
                Case 63 'Redução Z já emitida, IF inoperante até as 0:00h
                    ' Unlike the rest, this text is in mixed case. A caller comparing messages has
                    ' to use this exact casing.
                    ConverteErroMsgSweda = "Redução Z emitida, IF inoperante até as 0:00h."
                Case 64 'Forma de pagamento aberta
                    ConverteErroMsgSweda = "FORMA DE PAGAMENTO ABERTA."
                Case 65 'Aguardando primeiro proprietário
                    ConverteErroMsgSweda = "AGUARDANDO PRIMEIRO PROPRIETÁRIO."
                Case 66 'Aguardando RZ Diária
                    ConverteErroMsgSweda = "AGUARDANDO RZ."
                Case 67 'Número serial do ECF ou loja igual a zero
                    ConverteErroMsgSweda = "ECF OU LOJA IGUAL A ZERO."
                Case 68 'Cupom adicional não permitido
                    ConverteErroMsgSweda = "CUPOM ADICIONAL NÃO PERMITIDO."
                Case 69 'Desconto maior que o total vendido em ICMS
                    ConverteErroMsgSweda = "DESCONTO MAIOR QUE TOTAL VENDIDO EM ICMS."
                Case 70 'Recebimento não fiscal nulo não permitido
                    ConverteErroMsgSweda = "RECEBIMENTO NÃO FISCAL NULO NÃO PERMITIDO."
                Case 71 'Acréscimo ou desconto maior que total não fiscal
                    ConverteErroMsgSweda = "ACRÉSCIMO OU DESCONTO MAIOR QUE TOTAL NÃO FISCAL."
                Case 72 'Memória fiscal lotada para novo cartucho
                    ConverteErroMsgSweda = "MEMÓRIA FISCAL LOTADA PARA NOVO CARTUCHO."
                Case 73 'Erro de gravação na MF
                    ConverteErroMsgSweda = "ERRO DE GRAVAÇÃO NA MF."
                Case 74 'Erro de gravação na MFD
                    ConverteErroMsgSweda = "ERRO DE GRAVAÇÃO NA MFD."
                Case 75 'Data e hora anteriores ao último DF MFD armazenados.
                    ConverteErroMsgSweda = "DADOS DO RTC ANTERIORES AO ÚLTIMO DOC ARMAZENADO."
                Case 76 'Memória fiscal sem espaço para gravar leituras da MFD
                    ConverteErroMsgSweda = "MEMÓRIA FISCAL SEM ESPAÇO PARA GRAVAR LEITURAS DA MFD."
                Case 77 'Memória fiscal sem espaço para gravar versão do SB utilizado
                    ConverteErroMsgSweda = "MEMÓRIA FISCAL SEM ESPAÇO PARA GRAVAR VERSAO DO SB."
                Case 78 'Descrição igual a Default não permitido
                    ConverteErroMsgSweda = "DESCRIÇÃO IGUAL A DEFAULT NÃO PERMITIDO."
                Case 79 'Extrapolado o número de repetições permitidas
                    ConverteErroMsgSweda = "EXTRAPOLADO NÚMERO DE REPETIÇÕES PERMITIDAS."
                Case 80 'Segunda via do comprovante de crédito ou débito não permitido
                    ConverteErroMsgSweda = "SEGUNDA VIA DO COMPROVANTE DE CRÉDITO OU DÉBITO NÃO PERMITIDO."
                Case 81 'Detectado fora de sequência no parcelamento.
                    ConverteErroMsgSweda = "PARCELAMENTO FORA DA SEQUÊNCIA."
                Case 82 'Comprovante de crédito ou débito aberto.
                    ConverteErroMsgSweda = "COMPROVANTE DE CRÉDITO OU DÉBITO ABERTO."
                Case 83 'Texto com sequência de ESC inválida.
                    ConverteErroMsgSweda = "TEXTO COM SEQUÊNCIA DE ESC INVÁLIDA."
                Case 84 'Texto com sequência de ESC incompleta.
                    ConverteErroMsgSweda = "TEXTO COM SEQUÊNCIA DE ESC INCOMPLETA."
                Case 85 'Venda com valor nulo.
                    ConverteErroMsgSweda = "VENDA COM VALOR NULO."
                Case 86 'Estorno de valor nulo.
                    ConverteErroMsgSweda = "ESTORNO DE VALOR NULO."
                Case 87 'Forma de pagamento diferente do total da sangria. 
                    ConverteErroMsgSweda = "FORMA DE PAGAMENTO DIFERENTE DO TOTAL DA SANGRIA."
                Case 88 'Redução não permitida em Intervenção Técnica.
                    ConverteErroMsgSweda = "REDUÇÃO NÃO PERMITIDA EM INTERVENÇÃO TÉCNICA."
                Case 89 'Aguardando RZ para entrada em Intervenção Técnica.
                    ConverteErroMsgSweda = "AGUARDANDO RZ PARA ENTRADA EM INTERVENÇÃO TÉCNICA."
                Case 90 'Forma de pagamento com valor nulo não permitido.
                    ConverteErroMsgSweda = "FORMA DE PAGAMENTO COM VALOR NULO NÃO PERMITIDO."
                Case 91 'Acréscimo e desconto maior que o valor do item.
                    ConverteErroMsgSweda = "ACRÉSCIMO E DESCONTO MAIOR QUE VALOR DO ÍTEM."
                Case 92 'Autenticação não permitida
                    ConverteErroMsgSweda = "AUTENTICAÇÃO NÃO PERMITIDA."
                Case 93 'Timeout na validação
                    ConverteErroMsgSweda = "TIMEOUT NA VALIDAÇÃO."
                Case 94 'Comando não executado em impressora de bilhete de passagem
                    ConverteErroMsgSweda = "COMANDO NÃO EXECUTADO EM IMPRESSORA BILHETE DE PASSAGEM."
                Case 95 'Comando não executado em impressora de cupom fiscal
                    ConverteErroMsgSweda = "COMANDO NÃO EXECUTADO EM IMPRESSORA DE CUPOM FISCAL."
                Case 96 'Cupom não fiscal fechado
                    ConverteErroMsgSweda = "CUPOM NÃO FISCAL FECHADO."
                Case 97 'Parâmetro não ASCII em campo simples ASCII
                    ConverteErroMsgSweda = "PARÂMETRO NÃO ASCII EM CAMPO ASCII."
                Case 98 'Parâmetro não ASCII numérico em campo ASCII numérico
                    ConverteErroMsgSweda = "PARÂMETRO NÃO ASCII NUMÉRICO EM CAMPO ASCII NUMÉRICO."
                Case 99 'Tipo de transporte inválido
                    ConverteErroMsgSweda = "TIPO DE TRANSPORTE INVÁLIDO."
                Case 100 'Data e hora inválida
                    ConverteErroMsgSweda = "DATA E HORA INVÁLIDA."
                Case 101 'Sem relatório gerencial ou comprovante de crédito ou débito aberto
                    ConverteErroMsgSweda = "SEM RELATÓRIO GERENCIAL OU COMPROVANTE DE CRÉDITO OU DÉBITO ABERTO."
                Case 102 'Número do totalizador não fiscal inválido
                    ConverteErroMsgSweda = "NÚMERO DO TOTALIZADOR NÃO FISCAL INVÁLIDO."
                Case 103 'Parâmetro de acréscimo ou desconto inválido
                    ConverteErroMsgSweda = "PARÂMETRO DE ACRÉSCIMO OU DESCONTO INVÁLIDO."
                Case 104 'Acréscimo ou desconto em sangria ou suprimento não permitido
                    ConverteErroMsgSweda = "ACRÉSCIMO OU DESCONTO EM SANGRIA OU SUPRIMENTO NÃO PERMITIDO."
                Case 105 'Número do relatório gerencial inválido
                    ConverteErroMsgSweda = "NÚMERO DO RELATÓRIO GERENCIAL INVÁLIDO."
                Case 106 'Forma de pagamento origem não programada
                    ConverteErroMsgSweda = "FORMA DE PAGAMENTO ORIGEM NÃO PROGRAMADA."
                Case 107 'Forma de pagamento destino não programada
                    ConverteErroMsgSweda = "FORMA DE PAGAMENTO DESTINO NÃO PROGRAMADA."
                Case 108 'Estorno maior que forma pagamento
                    ConverteErroMsgSweda = "ESTORNO MAIOR QUE FORMA PAGAMENTO."
                Case 109 'Caracter numérico na codificação GT não permitido
                    ConverteErroMsgSweda = "CARACTER NUMÉRICO NA CODIFICAÇÃO GT NÃO PERMITIDO."
                Case 110 'Erro na inicialização de MF
                    ConverteErroMsgSweda = "ERRO NA INICIALIZAÇÃO DA MF."
                Case 111 'Nome do totalizador em branco não permitido
                    ConverteErroMsgSweda = "NOME DO TOTALIZADOR EM BRANCO NÃO PERMITIDO."
                Case 112 'Data e hora anterioror ao último DF armazenado.
                    ConverteErroMsgSweda = "DATA E HORA ANTERIORES AO ÚLTIMO DOC ARMAZENADO."
                ' Codes 103 and 113 return identical text, so this message cannot be mapped back
                ' to a single code.
                Case 113 'Parâmetro de acréscimo ou desconto inválido
                    ConverteErroMsgSweda = "PARÂMETRO DE ACRÉSCIMO OU DESCONTO INVÁLIDO."
                ' The label gives the limit as 300 while the returned text spells it out as
                ' TREZENTOS. A search for "300" in returned messages finds nothing for this code.
                Case 114 'Ítem anterior aos 300 últimos
                    ConverteErroMsgSweda = "ÍTEM ANTERIOR AOS TREZENTOS ÚLTIMOS."
                Case 115 'Ítem não existe ou já cancelado
                    ConverteErroMsgSweda = "ÍTEM NÃO EXISTE OU JÁ CANCELADO."
                Case 116 'Código com espaços não permitido
                    ConverteErroMsgSweda = "CÓDIGO COM ESPAÇOS NÃO PERMITIDO."
                Case 117 'Descrição sem caracter alfabético não permitido
                    ConverteErroMsgSweda = "DESCRICAO SEM CARACTER ALFABÉTICO NÃO PERMITIDO."
                Case 118 'Acréscimo maior que valor do ítem
                    ConverteErroMsgSweda = "ACRÉSCIMO MAIOR QUE VALOR DO ÍTEM."
                Case 119 'Desconto maior que valor do ítem
                    ConverteErroMsgSweda = "DESCONTO MAIOR QUE VALOR DO ÍTEM."
                Case 120 'Desconto em ISS não permitido
                    ConverteErroMsgSweda = "DESCONTO EM ISS NÃO PERMITIDO."
                Case 121 'Acréscimo em ítem já efetuado
                    ConverteErroMsgSweda = "ACRÉSCIMO EM ÍTEM JÁ EFETUADO."
                Case 122 'Desconto em ítem já efetuado
                    ConverteErroMsgSweda = "DESCONTO EM ÍTEM JÁ EFETUADO."
                Case 123 'Erro na memória fiscal chamar credenciado
                    ConverteErroMsgSweda = "ERRO NA MEMÓRIA FISCAL CHAMAR CREDENCIADO."
                Case 124 'Aguardando gravação na memória fiscal
                    ConverteErroMsgSweda = "AGUARDANDO GRAVAÇÃO NA MEMÓRIA FISCAL."
                Case 125 'Caracter repetido na codificação do GT
                    ConverteErroMsgSweda = "CARACTER REPETIDO NA CODIFICAÇÃO DO GT."
                Case 126 'Versao ja gravada na memória fiscal
                    ConverteErroMsgSweda = "VERSÃO JÁ GRAVADA NA MEMÓRIA FISCAL."
                Case 127 'Estouro de capacidade no cheque
                    ConverteErroMsgSweda = "ESTOURO DE CAPACIDADE NO CHEQUE."
                Case 128 'Timeout na leitura do cheque
                    ConverteErroMsgSweda = "TIMEOUT NA LEITURA DO CHEQUE."
                Case 129 'Mês inválido
                    ConverteErroMsgSweda = "MÊS INVÁLIDO."
                Case 130 'Coordenada inválida
                    ConverteErroMsgSweda = "COORDENADA INVÁLIDA."
                ' Codes 131 to 139 all start with SOBREPOSIÇÃO DE TEXTO and differ only in the
                ' field named after it. Prefix matching on that phrase treats them as one case.
                Case 131 'Sobreposição de texto
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO."
                Case 132 'Sobreposição de texto no valor
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO VALOR."
                Case 133 'Sobreposição de texto no extenso
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO EXTENSO."
                Case 134 'Sobreposição de texto no favorecido
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO FAVORECIDO."
                Case 135 'Sobreposição de texto na localidade
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NA LOCALIDADE."
                Case 136 'Sobreposição de texto no opcional
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO OPCIONAL."
                Case 137 'Sobreposição de texto no dia (GT)
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO DIA."
                Case 138 'Sobreposição de texto no mês (GT)
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO MÊS."
                Case 139 'Sobreposição de texto no ano (GT)
                    ConverteErroMsgSweda = "SOBREPOSIÇÃO DE TEXTO NO ANO."
                ' The user sees the returned text, not the label comment, and here the two differ
                ' in wording. Search by the returned string when tracing a message back to its
                ' code.
                Case 140 'Erro com outra MFD 
                    ConverteErroMsgSweda = "USANDO MFD DE OUTRO ECF."
                Case 141 'Primeiro dado diferente de ESC ou 1C.
                    ConverteErroMsgSweda = "PRIMEIRO DADO DIFERENTE DE ESC OU 1C."
                Case 142 'Não permitido alterar sem Intervenção Técnica.
                    ConverteErroMsgSweda = "NÃO PERMITIDO ALTERAR SEM INTERVENÇÃO TÉCNICA."
                Case 143 'Dados da última RZ corrompidos.
                    ConverteErroMsgSweda = "DADOS DA ÚLTIMA RZ CORROMPIDOS."
                Case 144 'Comando não permitido no modo inicialização.
                    ConverteErroMsgSweda = "COMANDO NÃO PERMITIDO NO MODO INICIALIZAÇÃO."
                Case 145 'aguardando acerto de relógio.
                    ConverteErroMsgSweda = "AGUARDANDO ACERTO DE RELÓGIO."
                Case 146 'MFD já inicializada para outra MF
                    ConverteErroMsgSweda = "MFD JÁ INICIALIZADA PARA OUTRA MF."
                ' This text is close to the one for 145, but 145 says DE RELÓGIO and this one says
                ' DO RELÓGIO. Neither is a prefix of the other, so telling them apart needs the
                ' full strings.
                Case 147
                    ConverteErroMsgSweda = "AGUARDANDO ACERTO DO RELÓGIO OU DESBLOQUEIO PELO TECLADO."
                Case 148 'Valor da forma de pagamento maior que máximo permitido.
                    ConverteErroMsgSweda = "VALOR FORMA DE PAGAMENTO MAIOR QUE MÁXIMO PERMITIDO."
                Case 149 'Razão social em branco
                    ConverteErroMsgSweda = "RAZÃO SOCIAL EM BRANCO."
                Case 150 'Nome de fantasia em branco.
                    ConverteErroMsgSweda = "NOME DE FANTASIA EM BRANCO."
                Case 151 'Endereço em branco.
                    ConverteErroMsgSweda = "ENDEREÇO EM BRANCO."
                Case 152 'Estorno de CDC não permitido.
                    ConverteErroMsgSweda = "ESTORNO DE CDC NÃO PERMITIDO."
                Case 153 'Dados do proprietário iguais ao atuais.
                    ConverteErroMsgSweda = "DADOS DO PROPRIETÁRIO IGUAIS AO ATUAL."
                Case 154 'Estorno de forma de pagamento não permitido
                    ConverteErroMsgSweda = "ESTORNO DE FORMA DE PAGAMENTO NÃO PERMITIDO."
                Case 155 'Descrição forma de pagamento igual já programada.
                    ConverteErroMsgSweda = "DESCRIÇÃO FORMA DE PAGAMENTO IGUAL JÁ PROGRAMADA."
                Case 156 'Acerto de horário de verão só imediatamente após RZ.
                    ConverteErroMsgSweda = "ACERTO DE HORÁRIO DE VERÃO SÓ IMEDIATAMENTE APÓS RZ."
                Case 157 'I.T. não permitida (MF Reservada para RZ)
                    ConverteErroMsgSweda = "IT NÃO PERMITIDA MF RESERVADA PARA RZ."
                Case 158 'Senha CNPJ inválida
                    ConverteErroMsgSweda = "SENHA CNPJ INVÁLIDA."
                Case 159 'Timeout na inicialização da nova MF
                    ConverteErroMsgSweda = "TIMEOUT NA INICIALIZAÇÃO DA NOVA MF."
                Case 160 'Não encontrado dados na MFD
                    ConverteErroMsgSweda = "NÃO ENCONTRADO DADOS NA MFD."
                Case 161 'Sangria ou suprimento devem ser únicos no CNF
                    ConverteErroMsgSweda = "SANGRIA OU SUPRIMENTO DEVEM SER ÚNICOS NO CNF."
                Case 162 'Índice da forma de pagamento nulo não permitido
                    ConverteErroMsgSweda = "ÍNDICE DA FORMA DE PAGAMENTO NULO NÃO PERMITIDO."
                Case 163 'UF destino inválida
                    ConverteErroMsgSweda = "UF DESTINO INVÁLIDA."
                Case 164 'Tipo de transporte incompatível com UF destino
                    ConverteErroMsgSweda = "TIPO DE TRANSPORTE INCOMPATÍVEL COM UF DESTINO."
                Case 165 'Descrição do primeiro ítem do bilhete de passagem diferente de 'TARIFA'
                    ConverteErroMsgSweda = "DESCRIÇÃO DO PRIMEIRO ÍTEM DO BILHETE DE PASSAGEM DIFERENTE DE TARIFA."
                Case 166 'Aguardando impressão de cheque ou autenticação
                    ConverteErroMsgSweda = "AGUARDANDO IMPRESSÃO DE CHEQUE OU AUTENTICAÇÃO."
                Case 167 'Não permitido programação CNPJ/IE com espaços em branco
                    ConverteErroMsgSweda = "NÃO PERMITIDO PROGRAMAÇAO CNPJ IE COM ESPAÇOS EM BRANCO."
                Case 168 'Não permitido programação UF com espaços em branco
                    ConverteErroMsgSweda = "NÃO PERMITIDO PROGRAMAÇÃO UF COM ESPAÇOS EM BRANCO."
                Case 169 'Número de impressões da fita detalhe nesta I.T. esgotado
                    ConverteErroMsgSweda = "NÚMERO DE IMPRESSÕES DA FITA DETALHE NESTA INTERVENÇÃO TÉCNICA ESGOTADO."
                ' This text abbreviates to CF while 171 spells out CUPOM. A search for "CUPOM" in
                ' returned messages finds 171 but not 170.
                Case 170 'Cupom fiscal já subtotalizado
                    ConverteErroMsgSweda = "CF JÁ SUBTOTALIZADO."
                Case 171 'Cupom fiscal não subtotalizado
                    ConverteErroMsgSweda = "CUPOM NÃO SUBTOTALIZADO."
                Case 172 'Acréscimo em subtotal já efetuado
                    ConverteErroMsgSweda = "ACRÉSCIMO EM SUBTOTAL JÁ EFETUADO."
                Case 173 'Desconto em subtotal já efetuado
                    ConverteErroMsgSweda = "DESCONTO EM SUBTOTAL JÁ EFETUADO."
                Case 174 'Acréscimo nulo não permitido
                    ConverteErroMsgSweda = "ACRÉSCIMO NULO NÃO PERMITIDO."
                Case 175 'Desconto nulo não permitido
                    ConverteErroMsgSweda = "DESCONTO NULO NÃO PERMITIDO."
                Case 176 'cancelamento de acréscimo ou desconto em subtotal não permitido
                    ConverteErroMsgSweda = "CANCELAMENTO DE ACRÉSCIMO OU DESCONTO EM SUBTOTAL NÃO PERMITIDO."
                Case 177 'Data inválida
                    ConverteErroMsgSweda = "DATA INVÁLIDA."
                Case 178 'Valor do cheque nulo não permitido
                    ConverteErroMsgSweda = "VALOR DO CHEQUE NULO NÃO PERMITIDO."
                Case 179 'Valor do cheque inválido
                    ConverteErroMsgSweda = "VALOR DO CHEQUE INVÁLIDO."
                Case 180 'Cheque sem localidade não permitido
                    ConverteErroMsgSweda = "CHEQUE SEM LOCALIDADE NÃO PERMITIDO."
                Case 181 'Cancelamento acréscimo em ítem não permitido
                    ConverteErroMsgSweda = "CANCELAMENTO ACRÉSCIMO EM ÍTEM NÃO PERMITIDO."
                Case 182 'Cancelamento desconto em ítem não permitido
                    ConverteErroMsgSweda = "CANCELAMENTO DESCONTO EM ÍTEM NÃO PERMITIDO."
                Case 183 'Número máximo de ítens atingido
                    ConverteErroMsgSweda = "NÚMERO MÁXIMO DE ÍTENS ATINGIDO."
                Case 184 'Número de ítem nulo não permitido
                    ConverteErroMsgSweda = "NÚMERO DE ÍTEM NULO NÃO PERMITIDO."
                Case 185 'Mais que duas alíquotas diferentes no bilhete de passagem não permitido
                    ConverteErroMsgSweda = "MAIS QUE DUAS ALÍQUOTAS DIFERENTES NO BILHETE DE PASSAGEM NÃO PERMITIDO."
                Case 186 'Acréscimo ou desconto em item não permitido
                    ConverteErroMsgSweda = "ACRÉSCIMO OU DESCONTO EM ITEM NÃO PERMITIDO."
                Case 187 'Cancelamento de acréscimo ou desconto em item não permitido
                    ConverteErroMsgSweda = "CANCELAMENTO DE ACRÉSCIMO OU DESCONTO EM ITEM NÃO PERMITIDO."
                Case 188 'Clichê já impresso
                    ConverteErroMsgSweda = "CLICHE JÁ IMPRESSO."
                Case 189 'Texto opcional do cheque excedeu o máximo permitido
                    ConverteErroMsgSweda = "TEXTO OPCIONAL DO CHEQUE EXCEDEU O MÁXIMO PERMITIDO."
                Case 190 'Impressão automática no verso não permitido neste equipamento
                    ConverteErroMsgSweda = "IMPRESSÃO AUTOMÁTICA NO VERSO NÃO PERMITIDO NESTE EQUIPAMENTO."
                Case 191 'Timeout na inserção do cheque
                    ConverteErroMsgSweda = "TIMEOUT NA INSERÇÃO DO CHEQUE."
                Case 192 'Overflow na capacidade de texto do comprovante de crédito ou débito
                    ConverteErroMsgSweda = "OVERFLOW NA CAPACIDADE DE TEXTO DO COMPROVANTE DE CRÉDITO OU DÉBITO."
                Case 193 'Programação de espaços entre cupons menor que o mínimo permitido
                    ConverteErroMsgSweda = "PROGRAMAÇÃO DE ESPAÇOS ENTRE CUPONS MENOR QUE O MÍNIMO PERMITIDO."
                Case 194 'Equipamento não possui leitor de cheque
                    ConverteErroMsgSweda = "EQUIPAMENTO NÃO POSSUI LEITOR DE CHEQUE."
                Case 195 'Programação de alíquota com valor nulo não permitido
                    ConverteErroMsgSweda = "PROGRAMAÇÃO DE ALÍQUOTA COM VALOR NULO NÃO PERMITIDO."
                Case 196 'Parâmetro Baud rate inválido
                    ConverteErroMsgSweda = "PARÂMETRO BAUD RATE INVÁLIDO."
                Case 197 'Configuração permitida somente pela porta do fisco
                    ConverteErroMsgSweda = "CONFIGURAÇÃO PERMITIDA SOMENTE PELA PORTA DOS FISCO."
                ' The limit of 11 digits is stated in the message itself, so changing the text
                ' changes what the user is told the limit is.
                Case 198 'Valor total do item excede 11 digitos
                    ConverteErroMsgSweda = "VALOR TOTAL DO ITEM EXCEDE 11 DÍGITOS."
                Case 199 'Programação da moeda com espaços em branco não permitido
                    ConverteErroMsgSweda = "PROGRAMAÇÃO DA MOEDA COM ESPAÇOS EM BRACO NÃO PERMITIDO."
                ' The allowed values, 2 or 3 decimal places, appear only in the message text.
                ' Nothing in this function checks them.
                Case 200 'Casas decimais devem ser programadas com 2 ou 3
                    ConverteErroMsgSweda = "CASAS DECIMAIS DEVEM SER PROGRAMADAS COM 2 OU 3."
                Case 201 'Não permite cadastrar usuários diferentes na mesma MFD
                    ConverteErroMsgSweda = "NÃO PERMITE CADASTRAR USUÁRIOS DIFERENTES NA MESMA MFD."
                Case 202 'Identificação do consumidor não permitida para sangria ou suprimento
                    ConverteErroMsgSweda = "IDENTIFICAÇÃO DO CONSUMIDOR NÃO PERMITIDA PARA SANGRIA OU SUPRIMENTO."
                Case 203 'Casas decimais em quantidade maior do que a permitida
                    ConverteErroMsgSweda = "CASAS DECIMAIS EM QUANTIDADE MAIOR DO QUE A PERMITIDA."
                Case 204 'Casas decimais do unitário maior do que o permitida
                    ConverteErroMsgSweda = "CASAS DECIMAIS DO UNITÁRIO MAIOR DO QUE O PERMITIDA."
                Case 205 'Posição reservada para ICMS
                    ConverteErroMsgSweda = "POSIÇÃO RESERVADA PARA ICMS."
                Case 206 'Posição reservada para ISS
                    ConverteErroMsgSweda = "POSIÇÃO RESERVADA PARA ISS."
                Case 207 'Todas as alíquotas com a mesma vinculação não permitido
                    ConverteErroMsgSweda = "TODAS AS ALÍQUOTAS COM A MESMA VINCULAÇÃO NÃO PERMITIDO."
                Case 208 'Data de embarque anterior a data de emissao.
                    ConverteErroMsgSweda = "DATA DE EMBARQUE ANTERIOR A DATA DE EMISSÃO."
                ' This generic text differs from the text for code 2 in letter case and wording. A
                ' caller can tell an unlisted number from the device's own unknown-error code only
                ' by comparing the exact strings.
                Case Else
                    ConverteErroMsgSweda = "Erro desconnhecido."
            End Select
        Catch ex As Exception
            ' This runs only when the Try body throws, and the Val call is the only call in that
            ' body. The keyboard release comes before MsgBox because MsgBox is modal: anything
            ' placed after it would wait until the user closes the box.
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ' Only the exception message is shown, not the input that caused it. After this the
            ' function returns Nullo, so by its return value alone the caller cannot tell this
            ' path apart from code 0.
            MsgBox(ex.Message)
        End Try

    End Function
End Module
