' Turns printer error numbers into operator messages and resets the reply and error text fields
' used around printer calls. frmClear empties BematechRetornoErro and then either sizes
' BematechRetornoTexto as a blank buffer or points it at BematechRetornoTextoFixo. Because these
' are class fields, each reset changes what the next reader of them sees. ConverteErroMsgBematech
' does not touch that state: it parses the code text with Val, picks one message in a single
' Select Case, and logs any exception instead of passing it on. Both methods catch their own
' exceptions, frmClear silently and the converter by logging.
Imports ClassesSelleRioNet
Imports System.Threading
Imports ECF.Bematech

Partial Public Class ClassesBematech

#Region " Variáveis Internas "

#End Region

#Region " Procedimentos Internos '' NÃO MEXER !!!! OBRIGATÓRIO VIA SAT "
    ' Procedimento responsável por definir o espaço alocado para texto de retorno
    ' Limpar valor de retorno de erro
    Private Sub frmClear(Optional ByVal Tamanho As Integer = -1)
        ' A size other than -1 gives a fresh reply buffer of that many spaces, e.g. Tamanho = 4
        ' gives "    " and 0 gives "". A size of -1 instead restores the fixed reply text. The
        ' error text is cleared in both branches before the reply buffer is touched.
        Try
            ' -1 is the only value that selects the fixed text, so callers must pass exactly -1 to
            ' reuse it.
            If Tamanho <> -1 Then
                ' The error text is reset before the buffer is rebuilt, so a message left over
                ' from the previous command cannot be read together with the new reply.
                BematechRetornoErro = ""
                ' Space throws for any negative size other than -1. The empty Catch then leaves
                ' BematechRetornoTexto unchanged, while BematechRetornoErro has already been
                ' cleared.
                BematechRetornoTexto = Space(Tamanho)
            Else
                ' Here the reply is the fixed text, not a blank buffer, so with -1 the length of
                ' BematechRetornoTextoFixo at this moment sets the reply size, and Tamanho plays
                ' no part.
                BematechRetornoErro = ""
                ' Strings are immutable, so sharing the BematechRetornoTextoFixo reference here is
                ' safe. Later reassignments of BematechRetornoTexto do not alter the fixed text.
                BematechRetornoTexto = BematechRetornoTextoFixo
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Procedimentos Auxiliares "
    ''' <summary>
    ''' Turns a printer error number, passed as text, into a Portuguese message for the operator.
    ''' Codes 1 to 218 have fixed texts, and every other value falls through to Case Else.
    ''' </summary>
    Public Function ConverteErroMsgBematech(ByVal NumeroErro As String) As String
        ' Starting from Nullo means that the quiet codes (0 and 7) and the exception path all
        ' return the same value.
        Dim ErroString As String = Nullo
        ' Select Case compares the Double returned by Val with Integer constants. So "12", "12.0"
        ' and "0012" all give 12.0 and match Case 12, and a reply with leading blanks such as "
        ' 12" matches as well.
        Try
            ' Val reads only the leading number and skips blanks, so "12abc" maps to 12 and "1 2"
            ' to 12. Text with no leading digits, an empty string or Nothing gives 0 and therefore
            ' no message. A fractional reply such as "1.5" matches no case and falls to Case Else.
            Select Case Val(NumeroErro)
                ' Codes 0 and 7 leave ErroString at its starting value, so callers get whatever
                ' Nullo holds rather than a message. Compare the result against that value, not
                ' against an empty string.
                Case 0 ' Não existe mensagem de erro 
                ' Visual Basic runs only the first Case that matches, so each code gets one
                ' message. If a duplicate Case value were added, the later one could never be
                ' reached.
                Case 1 : ErroString = "COMANDO INVÁLIDO."
                Case 2 : ErroString = "ERRO DESCONHECIDO."
                Case 3 : ErroString = "NÚMERO DE PARÂMETRO INVÁLIDO."
                Case 4 : ErroString = "TIPO DE PARÂMETRO INVÁLIDO."
                Case 5 : ErroString = "TODAS ALÍQUOTAS JÁ PROGRAMADAS."
                Case 6 : ErroString = "TOTALIZADOR NÃO FISCAL JÁ PROGRAMADO."
                Case 7 ' Não existe mensagem de erro
                Case 8 : ErroString = "CUPOM FISCAL FECHADO."
                ' Codes 9 to 13 all describe the state of the device (busy, in error, out of
                ' paper, head lifted, off line), not a fault in the command that was sent.
                Case 9 : ErroString = "ECF OCUPADO."
                Case 10 : ErroString = "IMPRESSORA EM ERRO."
                Case 11 : ErroString = "IMPRESSORA SEM PAPEL."
                Case 12 : ErroString = "IMPRESSORA COM CABEÇA LEVANTADA."
                Case 13 : ErroString = "IMPRESSORA OFF LINE."
                Case 14 : ErroString = "ALÍQUOTA NÃO PROGRAMADA."
                Case 15 : ErroString = "TERMINADOR DE STRING FALTANDO."
                Case 16 : ErroString = "ACRÉSCIMO OU DESCONTO MAIOR QUE O TOTAL DO CUPOM FISCAL."
                Case 17 : ErroString = "CUPOM FISCAL SEM ITEM VENDIDO."
                Case 18 : ErroString = "COMANDO NÃO EFETIVADO."
                Case 19 : ErroString = "SEM ESPAÇO PARA NOVAS FORMAS DE PAGAMENTO."
                Case 20 : ErroString = "FORMA DE PAGAMENTO NÃO PROGRAMADA."
                Case 21 : ErroString = "ÍNDICE MAIOR QUE NÚMERO DE FORMA DE PAGAMENTO."
                Case 22 : ErroString = "FORMAS DE PAGAMENTO ENCERRADAS."
                Case 23 : ErroString = "CUPOM NÃO TOTALIZADO."
                ' The text gives the limit in two bases: 7Fh and 127d are the same number.
                Case 24 : ErroString = "COMANDO MAIOR QUE 7Fh (127d)."
                Case 25 : ErroString = "CUPOM FISCAL ABERTO E SEM ÍTEM."
                Case 26 : ErroString = "CANCELAMENTO NÃO IMEDIATAMENTE APÓS."
                Case 27 : ErroString = "CANCELAMENTO JÁ EFETUADO."
                Case 28 : ErroString = "COMPROVANTE DE CRÉDITO OU DÉBITO NÃO PERMITIDO OU JÁ EMITIDO."
                Case 29 : ErroString = "MEIO DE PAGAMENTO NÃO PERMITE TEF."
                Case 30 : ErroString = "SEM COMPROVANTE NÃO FISCAL ABERTO."
                Case 31 : ErroString = "COMPROVANTE DE CRÉDITO OU DÉBITO JÁ ABERTO."
                Case 32 : ErroString = "REIMPRESSÃO NÃO PERMITIDA."
                Case 33 : ErroString = "COMPROVANTE NÃO FISCAL JÁ ABERTO."
                Case 34 : ErroString = "TOTALIZADOR NÃO FISCAL NÃO PROGRAMADO."
                Case 35 : ErroString = "CUPOM NÃO FISCAL SEM ÍTEM VENDIDO."
                ' Codes 16, 36 and 71 are three forms of the same check, an increase or discount
                ' larger than the total. Each names a different kind of receipt total, so only the
                ' number shows which document was involved.
                Case 36 : ErroString = "ACRÉSCIMO E DESCONTO MAIOR QUE TOTAL CNF."
                Case 37 : ErroString = "MEIO DE PAGAMENTO NÃO INDICADO."
                Case 38 : ErroString = "MEIO DE PAGAMENTO DIFERENTE DO TOTAL DO RECEBIMENTO."
                Case 39 : ErroString = "NÃO PERMITIDO MAIS DE UMA SANGRIA OU SUPRIMENTO."
                Case 40 : ErroString = "RELATÓRIO GERENCIAL JÁ PROGRAMADO."
                Case 41 : ErroString = "RELATÓRIO GERENCIAL NÃO PROGRAMADO."
                Case 42 : ErroString = "RELATÓRIO GERENCIAL NÃO PERMITIDO."
                ' Codes 43 to 47 each report a different state of the MFD. A caller that reacts to
                ' one of these states should branch on the number, because the texts are similar.
                Case 43 : ErroString = "MFD NÃO INICIALIZADA."
                Case 44 : ErroString = "MFD AUSENTE."
                Case 45 : ErroString = "MFD SEM NÚMERO DE SÉRIE."
                Case 46 : ErroString = "MFD JÁ INICIALIZADA."
                Case 47 : ErroString = "MFD LOTADA."
                Case 48 : ErroString = "CUPOM NÃO FISCAL ABERTO."
                Case 49 : ErroString = "MEMÓRIA FISCAL DESCONECTADA."
                Case 50 : ErroString = "MEMÓRIA FISCAL SEM NÚMERO DE SÉRIE DA MFD."
                Case 51 : ErroString = "MEMÓRIA FISCAL LOTADA."
                Case 52 : ErroString = "DATA INICIAL INVÁLIDA."
                Case 53 : ErroString = "DATA FINAL INVÁLIDA."
                Case 54 : ErroString = "CONTADOR DE REDUÇÃO Z INICIAL INVÁLIDO."
                Case 55 : ErroString = "CONTADOR DE REDUÇÃO Z FINAL INVÁLIDO."
                Case 56 : ErroString = "ERRO DE ALOCAÇÃO."
                Case 57 : ErroString = "DADOS DO RTC INCORRETOS."
                Case 58 : ErroString = "DATA ANTERIOR AO ÚLTIMO DOCUMENTO EMITIDO."
                ' Codes 59 and 60 are opposite states of technical intervention. Codes 88, 89, 142
                ' and 157 also report conditions tied to that mode.
                Case 59 : ErroString = "FORA DE INTERVENÇÃO TÉCNICA."
                Case 60 : ErroString = "EM INTERVENÇÃO TÉCNICA."
                Case 61 : ErroString = "ERRO NA MEMÓRIA DE TRABALHO."
                Case 62 : ErroString = "JÁ HOUVE MOVIMENTO NO DIA."
                ' This is the only message here that is not upper case. Any code that matches on
                ' message text should compare without regard to case or, better, use the number.
                Case 63 : ErroString = "Redução Z emitida, IF inoperante até as 0:00h."
                Case 64 : ErroString = "FORMA DE PAGAMENTO ABERTA."
                Case 65 : ErroString = "AGUARDANDO PRIMEIRO PROPRIETÁRIO."
                Case 66 : ErroString = "AGUARDANDO RZ."
                Case 67 : ErroString = "ECF OU LOJA IGUAL A ZERO."
                Case 68 : ErroString = "CUPOM ADICIONAL NÃO PERMITIDO."
                Case 69 : ErroString = "DESCONTO MAIOR QUE TOTAL VENDIDO EM ICMS."
                Case 70 : ErroString = "RECEBIMENTO NÃO FISCAL NULO NÃO PERMITIDO."
                Case 71 : ErroString = "ACRÉSCIMO OU DESCONTO MAIOR QUE TOTAL NÃO FISCAL."
                Case 72 : ErroString = "MEMÓRIA FISCAL LOTADA PARA NOVO CARTUCHO."
                Case 73 : ErroString = "ERRO DE GRAVAÇÃO NA MF."
                Case 74 : ErroString = "ERRO DE GRAVAÇÃO NA MFD."
                Case 75 : ErroString = "DADOS DO RTC ANTERIORES AO ÚLTIMO DOC ARMAZENADO."
                Case 76 : ErroString = "MEMÓRIA FISCAL SEM ESPAÇO PARA GRAVAR LEITURAS DA MFD."
                Case 77 : ErroString = "MEMÓRIA FISCAL SEM ESPAÇO PARA GRAVAR VERSAO DO SB."
                Case 78 : ErroString = "DESCRIÇÃO IGUAL A DEFAULT NÃO PERMITIDO."
                Case 79 : ErroString = "EXTRAPOLADO NÚMERO DE REPETIÇÕES PERMITIDAS."
                Case 80 : ErroString = "SEGUNDA VIA DO COMPROVANTE DE CRÉDITO OU DÉBITO NÃO PERMITIDO."
                Case 81 : ErroString = "PARCELAMENTO FORA DA SEQUÊNCIA."
                Case 82 : ErroString = "COMPROVANTE DE CRÉDITO OU DÉBITO ABERTO."
                Case 83 : ErroString = "TEXTO COM SEQUÊNCIA DE ESC INVÁLIDA."
                Case 84 : ErroString = "TEXTO COM SEQUÊNCIA DE ESC INCOMPLETA."
                Case 85 : ErroString = "VENDA COM VALOR NULO."
                Case 86 : ErroString = "ESTORNO DE VALOR NULO."
                Case 87 : ErroString = "FORMA DE PAGAMENTO DIFERENTE DO TOTAL DA SANGRIA."
                Case 88 : ErroString = "REDUÇÃO NÃO PERMITIDA EM INTERVENÇÃO TÉCNICA."
                Case 89 : ErroString = "AGUARDANDO RZ PARA ENTRADA EM INTERVENÇÃO TÉCNICA."
                Case 90 : ErroString = "FORMA DE PAGAMENTO COM VALOR NULO NÃO PERMITIDO."
                Case 91 : ErroString = "ACRÉSCIMO E DESCONTO MAIOR QUE VALOR DO ÍTEM."
                Case 92 : ErroString = "AUTENTICAÇÃO NÃO PERMITIDA."
                Case 93 : ErroString = "TIMEOUT NA VALIDAÇÃO."
                Case 94 : ErroString = "COMANDO NÃO EXECUTADO EM IMPRESSORA BILHETE DE PASSAGEM."
                Case 95 : ErroString = "COMANDO NÃO EXECUTADO EM IMPRESSORA DE CUPOM FISCAL."
                ' Code 96 is the closed counterpart of code 48, which reports the same kind of
                ' receipt as open.
                Case 96 : ErroString = "CUPOM NÃO FISCAL FECHADO."
                Case 97 : ErroString = "PARÂMETRO NÃO ASCII EM CAMPO ASCII."
                Case 98 : ErroString = "PARÂMETRO NÃO ASCII NUMÉRICO EM CAMPO ASCII NUMÉRICO."
                Case 99 : ErroString = "TIPO DE TRANSPORTE INVÁLIDO."
                Case 100 : ErroString = "DATA E HORA INVÁLIDA."
                Case 101 : ErroString = "SEM RELATÓRIO GERENCIAL OU COMPROVANTE DE CRÉDITO OU DÉBITO ABERTO."
                Case 102 : ErroString = "NÚMERO DO TOTALIZADOR NÃO FISCAL INVÁLIDO."
                Case 103 : ErroString = "PARÂMETRO DE ACRÉSCIMO OU DESCONTO INVÁLIDO."
                Case 104 : ErroString = "ACRÉSCIMO OU DESCONTO EM SANGRIA OU SUPRIMENTO NÃO PERMITIDO."
                Case 105 : ErroString = "NÚMERO DO RELATÓRIO GERENCIAL INVÁLIDO."
                ' Codes 106 and 107 say which side of a payment transfer is not programmed, origin
                ' or destination. Code 20 is the single-form version of the same fault.
                Case 106 : ErroString = "FORMA DE PAGAMENTO ORIGEM NÃO PROGRAMADA."
                Case 107 : ErroString = "FORMA DE PAGAMENTO DESTINO NÃO PROGRAMADA."
                Case 108 : ErroString = "ESTORNO MAIOR QUE FORMA PAGAMENTO."
                Case 109 : ErroString = "CARACTER NUMÉRICO NA CODIFICAÇÃO GT NÃO PERMITIDO."
                Case 110 : ErroString = "ERRO NA INICIALIZAÇÃO DA MF."
                Case 111 : ErroString = "NOME DO TOTALIZADOR EM BRANCO NÃO PERMITIDO."
                Case 112 : ErroString = "DATA E HORA ANTERIORES AO ÚLTIMO DOC ARMAZENADO."
                ' This text is identical to code 103. A log that stores only the message cannot
                ' tell these two codes apart.
                Case 113 : ErroString = "PARÂMETRO DE ACRÉSCIMO OU DESCONTO INVÁLIDO."
                Case 114 : ErroString = "ÍTEM ANTERIOR AOS TREZENTOS ÚLTIMOS."
                Case 115 : ErroString = "ÍTEM NÃO EXISTE OU JÁ CANCELADO."
                Case 116 : ErroString = "CÓDIGO COM ESPAÇOS NÃO PERMITIDO."
                Case 117 : ErroString = "DESCRICAO SEM CARACTER ALFABÉTICO NÃO PERMITIDO."
                ' Codes 118 and 119 split into two messages the increase and discount cases that
                ' code 91 reports together.
                Case 118 : ErroString = "ACRÉSCIMO MAIOR QUE VALOR DO ÍTEM."
                Case 119 : ErroString = "DESCONTO MAIOR QUE VALOR DO ÍTEM."
                Case 120 : ErroString = "DESCONTO EM ISS NÃO PERMITIDO."
                Case 121 : ErroString = "ACRÉSCIMO EM ÍTEM JÁ EFETUADO."
                Case 122 : ErroString = "DESCONTO EM ÍTEM JÁ EFETUADO."
                Case 123 : ErroString = "ERRO NA MEMÓRIA FISCAL CHAMAR CREDENCIADO."
                Case 124 : ErroString = "AGUARDANDO GRAVAÇÃO NA MEMÓRIA FISCAL."
                Case 125 : ErroString = "CARACTER REPETIDO NA CODIFICAÇÃO DO GT."
                Case 126 : ErroString = "VERSÃO JÁ GRAVADA NA MEMÓRIA FISCAL."
                Case 127 : ErroString = "ESTOURO DE CAPACIDADE NO CHEQUE."
                Case 128 : ErroString = "TIMEOUT NA LEITURA DO CHEQUE."
                Case 129 : ErroString = "MÊS INVÁLIDO."
                Case 130 : ErroString = "COORDENADA INVÁLIDA."
                ' Codes 131 to 139 form one family. Code 131 is the general overlapping-text
                ' message, and 132 to 139 each name the cheque field where the overlap happened:
                ' value, written amount, payee, place, optional text, day, month and year.
                Case 131 : ErroString = "SOBREPOSIÇÃO DE TEXTO."
                Case 132 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO VALOR."
                Case 133 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO EXTENSO."
                Case 134 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO FAVORECIDO."
                Case 135 : ErroString = "SOBREPOSIÇÃO DE TEXTO NA LOCALIDADE."
                Case 136 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO OPCIONAL."
                Case 137 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO DIA."
                Case 138 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO MÊS."
                Case 139 : ErroString = "SOBREPOSIÇÃO DE TEXTO NO ANO."
                Case 140 : ErroString = "USANDO MFD DE OUTRO ECF."
                Case 141 : ErroString = "PRIMEIRO DADO DIFERENTE DE ESC OU 1C."
                Case 142 : ErroString = "NÃO PERMITIDO ALTERAR SEM INTERVENÇÃO TÉCNICA."
                Case 143 : ErroString = "DADOS DA ÚLTIMA RZ CORROMPIDOS."
                Case 144 : ErroString = "COMANDO NÃO PERMITIDO NO MODO INICIALIZAÇÃO."
                Case 145 : ErroString = "AGUARDANDO ACERTO DE RELÓGIO."
                Case 146 : ErroString = "MFD JÁ INICIALIZADA PARA OUTRA MF."
                ' Code 147 is a wider form of code 145: it adds unlocking from the keyboard as a
                ' second way out of the wait.
                Case 147 : ErroString = "AGUARDANDO ACERTO DO RELÓGIO OU DESBLOQUEIO PELO TECLADO."
                Case 148 : ErroString = "VALOR FORMA DE PAGAMENTO MAIOR QUE MÁXIMO PERMITIDO."
                Case 149 : ErroString = "RAZÃO SOCIAL EM BRANCO."
                Case 150 : ErroString = "NOME DE FANTASIA EM BRANCO."
                Case 151 : ErroString = "ENDEREÇO EM BRANCO."
                Case 152 : ErroString = "ESTORNO DE CDC NÃO PERMITIDO."
                Case 153 : ErroString = "DADOS DO PROPRIETÁRIO IGUAIS AO ATUAL."
                Case 154 : ErroString = "ESTORNO DE FORMA DE PAGAMENTO NÃO PERMITIDO."
                Case 155 : ErroString = "DESCRIÇÃO FORMA DE PAGAMENTO IGUAL JÁ PROGRAMADA."
                Case 156 : ErroString = "ACERTO DE HORÁRIO DE VERÃO SÓ IMEDIATAMENTE APÓS RZ."
                Case 157 : ErroString = "IT NÃO PERMITIDA MF RESERVADA PARA RZ."
                Case 158 : ErroString = "SENHA CNPJ INVÁLIDA."
                Case 159 : ErroString = "TIMEOUT NA INICIALIZAÇÃO DA NOVA MF."
                Case 160 : ErroString = "NÃO ENCONTRADO DADOS NA MFD."
                Case 161 : ErroString = "SANGRIA OU SUPRIMENTO DEVEM SER ÚNICOS NO CNF."
                Case 162 : ErroString = "ÍNDICE DA FORMA DE PAGAMENTO NULO NÃO PERMITIDO."
                Case 163 : ErroString = "UF DESTINO INVÁLIDA."
                Case 164 : ErroString = "TIPO DE TRANSPORTE INCOMPATÍVEL COM UF DESTINO."
                Case 165 : ErroString = "DESCRIÇÃO DO PRIMEIRO ÍTEM DO BILHETE DE PASSAGEM DIFERENTE DE TARIFA."
                Case 166 : ErroString = "AGUARDANDO IMPRESSÃO DE CHEQUE OU AUTENTICAÇÃO."
                Case 167 : ErroString = "NÃO PERMITIDO PROGRAMAÇAO CNPJ IE COM ESPAÇOS EM BRANCO."
                Case 168 : ErroString = "NÃO PERMITIDO PROGRAMAÇÃO UF COM ESPAÇOS EM BRANCO."
                Case 169 : ErroString = "NÚMERO DE IMPRESSÕES DA FITA DETALHE NESTA INTERVENÇÃO TÉCNICA ESGOTADO."
                Case 170 : ErroString = "CF JÁ SUBTOTALIZADO."
                Case 171 : ErroString = "CUPOM NÃO SUBTOTALIZADO."
                Case 172 : ErroString = "ACRÉSCIMO EM SUBTOTAL JÁ EFETUADO."
                Case 173 : ErroString = "DESCONTO EM SUBTOTAL JÁ EFETUADO."
                ' Codes 174 and 175 reject a zero increase or a zero discount, while 85, 86, 90
                ' and 178 reject zero values for sales, reversals, payments and cheques.
                Case 174 : ErroString = "ACRÉSCIMO NULO NÃO PERMITIDO."
                Case 175 : ErroString = "DESCONTO NULO NÃO PERMITIDO."
                Case 176 : ErroString = "CANCELAMENTO DE ACRÉSCIMO OU DESCONTO EM SUBTOTAL NÃO PERMITIDO."
                Case 177 : ErroString = "DATA INVÁLIDA."
                Case 178 : ErroString = "VALOR DO CHEQUE NULO NÃO PERMITIDO."
                Case 179 : ErroString = "VALOR DO CHEQUE INVÁLIDO."
                Case 180 : ErroString = "CHEQUE SEM LOCALIDADE NÃO PERMITIDO."
                Case 181 : ErroString = "CANCELAMENTO ACRÉSCIMO EM ÍTEM NÃO PERMITIDO."
                Case 182 : ErroString = "CANCELAMENTO DESCONTO EM ÍTEM NÃO PERMITIDO."
                ' Codes 183 and 184 limit the item number from both sides: too many items, or an
                ' item number of zero.
                Case 183 : ErroString = "NÚMERO MÁXIMO DE ÍTENS ATINGIDO."
                Case 184 : ErroString = "NÚMERO DE ÍTEM NULO NÃO PERMITIDO."
                Case 185 : ErroString = "MAIS QUE DUAS ALÍQUOTAS DIFERENTES NO BILHETE DE PASSAGEM NÃO PERMITIDO."
                Case 186 : ErroString = "ACRÉSCIMO OU DESCONTO EM ITEM NÃO PERMITIDO."
                Case 187 : ErroString = "CANCELAMENTO DE ACRÉSCIMO OU DESCONTO EM ITEM NÃO PERMITIDO."
                Case 188 : ErroString = "CLICHE JÁ IMPRESSO."
                Case 189 : ErroString = "TEXTO OPCIONAL DO CHEQUE EXCEDEU O MÁXIMO PERMITIDO."
                Case 190 : ErroString = "IMPRESSÃO AUTOMÁTICA NO VERSO NÃO PERMITIDO NESTE EQUIPAMENTO."
                Case 191 : ErroString = "TIMEOUT NA INSERÇÃO DO CHEQUE."
                Case 192 : ErroString = "OVERFLOW NA CAPACIDADE DE TEXTO DO COMPROVANTE DE CRÉDITO OU DÉBITO."
                Case 193 : ErroString = "PROGRAMAÇÃO DE ESPAÇOS ENTRE CUPONS MENOR QUE O MÍNIMO PERMITIDO."
                Case 194 : ErroString = "EQUIPAMENTO NÃO POSSUI LEITOR DE CHEQUE."
                Case 195 : ErroString = "PROGRAMAÇÃO DE ALÍQUOTA COM VALOR NULO NÃO PERMITIDO."
                Case 196 : ErroString = "PARÂMETRO BAUD RATE INVÁLIDO."
                Case 197 : ErroString = "CONFIGURAÇÃO PERMITIDA SOMENTE PELA PORTA DOS FISCO."
                Case 198 : ErroString = "VALOR TOTAL DO ITEM EXCEDE 11 DÍGITOS."
                Case 199 : ErroString = "PROGRAMAÇÃO DA MOEDA COM ESPAÇOS EM BRACO NÃO PERMITIDO."
                Case 200 : ErroString = "CASAS DECIMAIS DEVEM SER PROGRAMADAS COM 2 OU 3."
                Case 201 : ErroString = "NÃO PERMITE CADASTRAR USUÁRIOS DIFERENTES NA MESMA MFD."
                Case 202 : ErroString = "IDENTIFICAÇÃO DO CONSUMIDOR NÃO PERMITIDA PARA SANGRIA OU SUPRIMENTO."
                Case 203 : ErroString = "CASAS DECIMAIS EM QUANTIDADE MAIOR DO QUE A PERMITIDA."
                Case 204 : ErroString = "CASAS DECIMAIS DO UNITÁRIO MAIOR DO QUE O PERMITIDA."
                Case 205 : ErroString = "POSIÇÃO RESERVADA PARA ICMS."
                Case 206 : ErroString = "POSIÇÃO RESERVADA PARA ISS."
                Case 207 : ErroString = "TODAS AS ALÍQUOTAS COM A MESMA VINCULAÇÃO NÃO PERMITIDO."
                Case 208 : ErroString = "DATA DE EMBARQUE ANTERIOR A DATA DE EMISSÃO."
                Case 209 : ErroString = "ALÍQUOTA DE ISS NÃO PERMITIDA SEM INSCRIÇÃO MUNICIPAL."
                Case 210 : ErroString = "RETORNO PACOTE CLICHE FORA DA SEQUÊNCIA."
                Case 211 : ErroString = "ESPAÇO PARA ARMAZENAMENTO DO CLICHE ESGOTADO."
                Case 212 : ErroString = "CLICHE GRÁFICO NÃO DISPONÍVEL PARA CONFIRMAÇÃO."
                Case 213 : ErroString = "CRC DO CLICHE GRÁFICO DIFERENTE DO INFORMADO."
                Case 214 : ErroString = "INTERVALO INVÁLIDO."
                ' No Case exists for 216, so that code falls to Case Else and the operator sees
                ' the generic unknown-error text.
                Case 215 : ErroString = "USUÁRIO JÁ PROGRAMADO ."
                Case 217 : ErroString = "DETECTADA ABERTURA DO EQUIPAMENTO ."
                ' Code 218 refuses the same kind of action as codes 176, 181, 182 and 187, all of
                ' which reject cancelling an increase or discount. Only the number shows which
                ' context the printer reported.
                Case 218 : ErroString = "CANCELAMENTO DE ACRÉSCIMO/DESCONTO NÃO PERMITIDO."
                ' Any number without a case of its own, including anything above 218 or below 0,
                ' ends here with the generic text. A missing entry is therefore not visible to
                ' callers, so add new printer codes as their own Case lines.
                Case Else : ErroString = "Erro desconnhecido."
            End Select
        Catch ex As Exception
            ' A failure is written to the error log, and the function still returns normally. It
            ' then returns whatever ErroString held when the exception occurred, usually the Nullo
            ' value, so callers never see the exception.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        ' The result is the message text only. The numeric code is not included, so callers that
        ' need to log it must keep NumeroErro themselves.
        Return ErroString
    End Function

#End Region

End Class
