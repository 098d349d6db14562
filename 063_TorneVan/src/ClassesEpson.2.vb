' Reads the Epson fiscal printer's status through EPSON_Obter_Estado_Impressora and turns its
' 20-character hexadecimal reply into Portuguese text held in the module fields Campo2 to Campo7.
' EpsonRetornoECF cuts the reply into six fixed slices: parameter state, faulty field,
' communication state, printer status bits, fiscal status bits and execution code. It decodes each
' slice and joins the lines into its return value when any of them signals a problem. When the
' status call itself fails, only a single communication-error message is shown or returned, and
' nothing is decoded. The code relies on CampoErase, iRET, ErroLeve and KeyBloqueado from
' elsewhere in the module, and hands exceptions to ComCLS.cErro.GravaLogErro.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Partial Module ClassesEpson

    ''IMPRESSAO
    Public Function EpsonRetornoECF(ByVal Exibe As Boolean) As String
        ' Starts empty so callers get an empty string whenever no problem line is added, and also
        ' after the communication-error message box when Exibe is True.
        EpsonRetornoECF = ""
        ' ErroLeve is cleared on entry and again on both communication-error paths; nothing in
        ' this function ever sets it True.
        ErroLeve = False
        ' CampoErase runs before any decoding; Campo5 and, unless the printer is offline, Campo4
        ' are built with +=, so whatever those fields hold on entry becomes part of their text.
        CampoErase()
        ' Everything from the status call to the message box runs inside the Try, so substring and
        ' hex-parse failures are logged instead of reaching the caller.
        Try
            Dim RetornoInteger As Integer           ' the return values and flags
            Dim pAux As String, bAux As String
            Dim cAux As String, dAux As String, eAux As String, fAux As String, RetornoFuncao As String
            pAux = Space(2)
            bAux = Space(2)
            cAux = Space(4)
            dAux = Space(4)
            eAux = Space(4)
            fAux = Space(4)
            ' The 20-space buffer gives the status call room for its reply, which is later cut
            ' into slices of 2, 2, 4, 4, 4 and 4 characters; if RetornoFuncao ends up shorter than
            ' 20 characters, Substring throws and control goes to the Catch.
            RetornoFuncao = Space(20)
            ' Only a return of 0 counts as a working link to the printer; any other value skips
            ' all of the decoding below.
            RetornoInteger = EPSON_Obter_Estado_Impressora(RetornoFuncao)
            If RetornoInteger = 0 Then
                ' Campo7 comes from the module-level iRET rather than from RetornoInteger; the
                ' value ERRO later forces the report to be built even when every decoded field is
                ' clean.
                If iRET <> 0 Then Campo7 = "ERRO" Else Campo7 = "SUCESSO"
            Else
                ' With Exibe True the error goes to a message box and the function returns an
                ' empty string; with Exibe False the same text is returned instead, so callers
                ' passing False must check the result.
                If Exibe = True Then
                    ErroLeve = False
                    KeyBloqueado(False)
                    MsgBox("Erro de comunicação com a impressora !", MsgBoxStyle.Critical, "ECF")
                    Exit Function
                Else
                    ErroLeve = False
                    EpsonRetornoECF = "Erro de comunicação com a impressora !"
                    Exit Function
                End If
            End If
            ' Layout of the reply: characters 0-1 are the parameter state, 2-3 the number of the
            ' faulty field, 4-7 the communication state, 8-11 the printer status bits, 12-15 the
            ' fiscal status bits and 16-19 the execution code. Every slice except the execution
            ' code is parsed as hexadecimal, and a non-hex character makes Int32.Parse throw.
            pAux = RetornoFuncao.Substring(0, 2)
            bAux = RetornoFuncao.Substring(2, 2)
            cAux = RetornoFuncao.Substring(4, 4)
            dAux = RetornoFuncao.Substring(8, 4)
            eAux = RetornoFuncao.Substring(12, 4)
            fAux = RetornoFuncao.Substring(16, 4)
 
            ' Parameter-state codes 0 to 6 have their own text and any other value falls to Erro
            ' não mapeado; only code 0 yields the exact text that the final check treats as
            ' success.
            Select Case Int32.Parse(pAux, System.Globalization.NumberStyles.HexNumber)
                Case 0
                    Campo2 = "Campos sem erro."
                Case 1
                    Campo2 = "Campo deve ser um ponteiro para string."
                Case 2
                    Campo2 = "String com data inválida."
                Case 3
                    Campo2 = "String com hora inválida."
                Case 4
                    Campo2 = "String não está vazia ou contém data inválida."
                Case 5
                    Campo2 = "String não está vazia ou contém hora inválida."
                Case 6
                    Campo2 = "String não pode ser vazia."
                Case Else
                    Campo2 = "Erro não mapeado."
            End Select
            ' For a nonzero parameter state, the field number from bAux is appended as the raw two
            ' characters, not converted from hex; for example, pAux 03 and bAux 0A give the
            ' invalid-time text followed by Campo com erro: 0A.
            If Int32.Parse(pAux, System.Globalization.NumberStyles.HexNumber) <> 0 Then
                Campo2 = Campo2 + " - Campo com erro: " + bAux
            End If
            ' The slice is parsed as hex, so case 16 matches 0010; codes 3, 6 to 15 and anything
            ' above 16 fall to the internal library error text, and only 0 counts as success
            ' later.
            Select Case Int32.Parse(cAux, System.Globalization.NumberStyles.HexNumber)
                Case 0
                    Campo3 = "Porta aberta com sucesso."
                Case 1
                    Campo3 = "Porta já está aberta."
                Case 2
                    Campo3 = "Porta usada por outra aplicação."
                Case 4
                    Campo3 = "Número de porta inválido."
                Case 5
                    Campo3 = "Velocidade inválida."
                Case 16
                    Campo3 = "String não está vazia ou contém hora inválida."
                Case Else
                    Campo3 = "Erro interno da biblioteca."
            End Select

            ' These two flags hold bits 10 and 9 of the printer status, so both can be read
            ' together as one two-bit station field once they have been stripped.
            Dim Campo4Aux1 As Boolean = False
            Dim Campo4Aux2 As Boolean = False
            Dim Status As Integer
            Status = Int32.Parse(dAux, System.Globalization.NumberStyles.HexNumber)
            ' Bits are tested from 2^15 downward by comparing and subtracting, so each test only
            ' sees what the higher tests left. Example: dAux 8601 is 34305; 32768 adds Impressora
            ' Offline and leaves 1537; 1024 and 512 both match and leave 1, which selects Leitura
            ' do MICR; the last test then adds Pouco papel, giving Impressora Offline - Leitura do
            ' MICR - Pouco papel - .
            If Status >= 32768 Then   '2^15 
                Campo4 = "Impressora Offline - "
                Status -= 32768
            End If
            If Status >= 16384 Then  '2^14 
                Campo4 += "Erro de impressão - "
                Status -= 16384
            End If
            If Status >= 8192 Then  '2^13 
                Campo4 += "Tampa superior aberta - "
                Status -= 8192
            End If
            If Status >= 4096 Then  '2^12      
                Campo4 += "Estado da gaveta = 1 - "
                Status -= 4096
            End If
            ' Bits 10 and 9 are only recorded here and not turned into text yet, because their
            ' phrase depends on both bits together.
            If Status >= 1024 Then  '2^10       
                Campo4Aux2 = True
                Status -= CInt(1024)
            End If
            If Status >= 512 Then  '2^9       
                Campo4Aux1 = True
                Status -= 512
            End If

            ' Bits 10 and 9 map 11 to MICR reading, 10 to the authentication station, 01 to the
            ' check station and 00 to Impressora Online, so exactly one of these four phrases is
            ' always appended to Campo4.
            If Campo4Aux2 And Campo4Aux1 Then
                Campo4 += "Leitura do MICR - "
            ElseIf Campo4Aux2 And Not Campo4Aux1 Then
                Campo4 += "Estação Autenticação (TMH6000 e TMU675) - "
            ElseIf Not Campo4Aux2 And Campo4Aux1 Then
                Campo4 += "Estação cheque - "
            ElseIf Not Campo4Aux2 And Not Campo4Aux1 Then
                Campo4 += "Impressora Online - "
            End If

            ' Bits 8 to 4 report paper handling and sensor states; each set bit adds its own
            ' phrase independently of the others.
            If Status >= 256 Then  '2^8 
                Campo4 += "Aguardando retirada do papel - "
                Status -= 256
            End If
            If Status >= 128 Then  '2^7       
                Campo4 += "Aguardando inserção do papel - "
                Status -= 128
            End If
            If Status >= 64 Then  '2^6       
                Campo4 += "Estado do sensor inferior da estação de cheque = 1 - "
                Status -= 64
            End If
            If Status >= 32 Then  '2^5       
                Campo4 += "Estado do sensor superior da estação do cheque = 1 - "
                Status -= 32
            End If
            If Status >= 16 Then  '2^4       
                Campo4 += "Estado do sensor de autenticação = 1 - "
                Status -= 16
            End If
            ' Bits 3 and 1 both add Sem papel, and bits 2 and 0 both add Pouco papel, so the text
            ' can repeat a phrase and does not show which bit was set.
            If Status >= 8 Then  '2^3       
                Campo4 += "Sem papel - "
                Status -= 8
            End If
            If Status >= 4 Then  '2^2       
                Campo4 += "Pouco papel - "
                Status -= 4
            End If
            If Status >= 2 Then  '2^1       
                Campo4 += "Sem papel - "
                Status -= 2
            End If
            If Status >= 1 Then  '2^0       
                Campo4 += "Pouco papel - "
                Status -= 1
            End If
            ' These flags record fiscal bits whose phrase is chosen only after the bit, or its
            ' partner bit, has been tested.
            Dim Campo5Aux1 As Boolean = False
            Dim Campo5Aux2 As Boolean = False
            Dim Campo5Aux3 As Boolean = False
            Dim Campo5Aux4 As Boolean = False
            Dim Campo5Aux5 As Boolean = False
            Dim Campo5Aux6 As Boolean = False
            ' The fiscal status is stripped from the top in the same subtractive way, but the
            ' intervention, fiscal-memory and sales-period groups each always add a phrase, so
            ' Campo5 is never empty after this block.
            Status = Int32.Parse(eAux, System.Globalization.NumberStyles.HexNumber)

            If Status >= 32768 Then   '2^15
                Campo5Aux1 = True
                Status -= 32768
            End If
            If Status >= 16384 Then  '2^14
                Campo5Aux2 = True
                Status -= 16384
            End If
            ' Bits 15 and 14 give the mode: 11 is Modo Fiscalizado, 10 is manufacturing and 00 is
            ' blocked; the combination 01 adds no mode phrase.
            If Campo5Aux1 And Campo5Aux2 Then
                Campo5 += "Modo Fiscalizado - "
            ElseIf Campo5Aux1 And Not Campo5Aux2 Then
                Campo5 += "Modo manufatura (Não-Fiscalizado) - "
            ElseIf Not Campo5Aux1 And Not Campo5Aux2 Then
                Campo5 += "Modo bloqueado - "
            End If
            ' Bit 12 set adds Modo de Intervenção Técnica and bit 12 clear adds normal operation,
            ' so one of the two phrases always appears.
            If Status >= 4096 Then  '2^12       
                Campo5Aux3 = True
                Status -= 4096
            Else
                Campo5Aux3 = False
            End If
            If Campo5Aux3 Then
                Campo5 += "Modo de Intervenção Técnica - "
            Else
                Campo5 += "Modo de operação normal - "
            End If

            ' Bits 11 and 10 describe the fiscal memory: 11 is a read/write error, 10 is full, 01
            ' is running out and 00 is normal operation.
            If Status >= 2048 Then  '2^11       
                Campo5Aux4 = True
                Status -= 2048
            End If
            If Status >= 1024 Then  '2^10       
                Campo5Aux5 = True
                Status -= 1024
            End If
            If Campo5Aux4 And Campo5Aux5 Then
                Campo5 += "Erro de leitura/escrita da Memória Fiscal - "
            ElseIf Campo5Aux4 And Not Campo5Aux5 Then
                Campo5 += "Memória Fiscal cheia - "
            ElseIf Not Campo5Aux4 And Campo5Aux5 Then
                Campo5 += "Memória Fiscal em esgotamento - "
            ElseIf Not Campo5Aux4 And Not Campo5Aux5 Then
                Campo5 += "Memória Fiscal em operação normal - "
            End If

            ' Bit 7 chooses between an open and a closed sales period. Whatever remains in Status
            ' afterwards is read as the document type, which matches only 0 to 4, 8 and 9; any
            ' other remainder adds no document phrase. Example: eAux C081 is 49281; bits 15 and 14
            ' give Modo Fiscalizado and leave 129; bits 12, 11 and 10 are clear; 128 opens the
            ' sales period, and the remaining 1 gives Cupom Fiscal aberto.
            If Status >= 128 Then  '2^7       
                Campo5Aux6 = True
                Status -= 128
            End If
            If Campo5Aux6 Then
                Campo5 += "Período de vendas aberto - "
            Else
                Campo5 += "Período de vendas fechado - "
            End If

            '+++++++++++estado tipo documento++++++++++
            If Status = 9 Then
                Campo5 += "Cheque ou autenticação (TMH6000 e TMU675) - "
            ElseIf Status = 8 Then
                Campo5 += "Comprovante Não-Fiscal - "
            ElseIf Status = 4 Then
                Campo5 += "Relatório Gerencial - "
            ElseIf Status = 3 Then
                Campo5 += "Estorno de Comprovante de Crédito ou Débito - "
            ElseIf Status = 2 Then
                Campo5 += "Comprovante de Crédito ou Débito - "
            ElseIf Status = 1 Then
                Campo5 += "Cupom Fiscal aberto - "
            ElseIf Status = 0 Then
                Campo5 += "Documento fechado - "
            End If
            ' The execution code is compared as text rather than parsed, and UCase lets lowercase
            ' hex letters in the reply, such as 020a, still match the uppercase case labels.
            Select Case UCase(fAux)
                Case "0000"
                    Campo6 = "Resultado sem erro"
                Case "0001"
                    Campo6 = "Erro interno"
                Case "0002"
                    Campo6 = "Erro de iniciação do equipamento"
                Case "0003"
                    Campo6 = "Erro de processo interno"
                Case "0101"
                    Campo6 = "Comando inválido para o estado atual"
                Case "0102"
                    Campo6 = "Comando inválido para o documento atual"
                Case "0106"
                    Campo6 = "Comando aceito apenas fora de intervenção"
                Case "0107"
                    Campo6 = "Comando aceito apenas dentro de intervenção"
                Case "0108"
                    Campo6 = "Comando inválido durante processo de scan"
                Case "0109"
                    Campo6 = "Excesso de intervenções"
                Case "0201"
                    Campo6 = "Comando com frame inválido"
                Case "0202"
                    Campo6 = "Comando inválido"
                Case "0203"
                    Campo6 = "Campos em excesso"
                Case "0204"
                    Campo6 = "Campos em falta"
                Case "0205"
                    Campo6 = "Campo não opcional"
                Case "0206"
                    Campo6 = "Campo alfanumérico inválido"
                Case "0207"
                    Campo6 = "Campo alfabético inválido"
                Case "0208"
                    Campo6 = "Campo numérico inválido"
                Case "0209"
                    Campo6 = "Campo binário inválido"
                Case "020A"
                    Campo6 = "Campo imprimível inválido"
                Case "020B"
                    Campo6 = "Campo hexadecimal inválido"
                Case "020C"
                    Campo6 = "Campo data inválido"
                Case "020D"
                    Campo6 = "Campo hora inválido"
                Case "020E"
                    Campo6 = "Campo com atributos de impressão inválidos"
                Case "020F"
                    Campo6 = "Campo booleano inválido"
                Case "0210"
                    Campo6 = "Campo com tamanho inválido"
                Case "0211"
                    Campo6 = "Extensão de comando inválida"
                Case "0212"
                    Campo6 = "Código de barra não permitido"
                Case "0213"
                    Campo6 = "Atributos de impressão não permitidos"
                Case "0214"
                    Campo6 = "Atributos de impressão inválidos"
                Case "0215"
                    Campo6 = "Código de barras incorretamente definido"
                Case "0217"
                    Campo6 = "Comando invalido para a porta selecionada"
                Case "0301"
                    Campo6 = "Erro de hardware"
                Case "0302"
                    Campo6 = "Impressora não está pronta"
                Case "0303"
                    Campo6 = "Erro de Impressão"
                Case "0304"
                    Campo6 = "Falta de papel"
                Case "0305"
                    Campo6 = "Pouco papel disponível"
                Case "0306"
                    Campo6 = "Erro em carga ou expulsão do papel"
                Case "0307"
                    Campo6 = "Característica não suportada pela impressora"
                Case "0308"
                    Campo6 = "Erro de display"
                Case "0309"
                    Campo6 = "Seqüência de scan inválida"
                Case "030A"
                    Campo6 = "Número de área de recorte inválido"
                Case "030B"
                    Campo6 = "Scanner não preparado"
                Case "030C"
                    Campo6 = "Qualidade de Logotipo não suportada pela impressora"
                Case "030E"
                    Campo6 = "Erro de leitura do microcódigo"
                Case "0401"
                    Campo6 = "Número de série inválido"
                Case "0402"
                    Campo6 = "Requer dados de fiscalização já configurados"
                Case "0501"
                    Campo6 = "Data / Hora não configurada"
                Case "0502"
                    Campo6 = "Data inválida"
                Case "0503"
                    Campo6 = "Data em intervalo inválido"
                Case "0504"
                    Campo6 = "Nome operador inválido"
                Case "0505"
                    Campo6 = "Número de caixa inválido"
                Case "0508"
                    Campo6 = "Dados de Cabeçalho ou rodapé inválidos"
                Case "0509"
                    Campo6 = "Excesso de fiscalização"
                Case "050C"
                    Campo6 = "Número máximo de meios de pagamento já definidos"
                Case "050D"
                    Campo6 = "Meio de pagamento já definido"
                Case "050E"
                    Campo6 = "Meio de pagamento inválido"
                Case "050F"
                    Campo6 = "Descrição do meio de pagamento inválido"
                Case "0510"
                    Campo6 = "Valor máximo de desconto inválido"
                Case "0513"
                    Campo6 = "Logotipo do usuário inválido"
                Case "0514"
                    Campo6 = "Seqüência de logotipo inválido"
                Case "0515"
                    Campo6 = "Configuração de display inválida"
                Case "0516"
                    Campo6 = "Dados do MICR inválidos"
                Case "0517"
                    Campo6 = "Campo de endereço inválido"
                Case "0518"
                    Campo6 = "Nome da loja não definido"
                Case "0519"
                    Campo6 = "Dados fiscais não definidos"
                Case "051A"
                    Campo6 = "Número seqüencial do ECF inválido"
                Case "051B"
                    Campo6 = "Simbologia do GT inválida, devem ser todos diferentes"
                Case "051C"
                    Campo6 = "Número de CNPJ inválido"
                Case "051D"
                    Campo6 = "Senha de fiscalização inválida"
                Case "051E"
                    Campo6 = "Último documento deve ser uma redução Z"
                Case "051F"
                    Campo6 = "Símbolo da moeda igual ao atualmente cadastrado"
                Case "0520"
                    Campo6 = "Identificação da alíquota não cadastrada"
                Case "0521"
                    Campo6 = "Alíquota não cadastrada"
                Case "0601"
                    Campo6 = "Memória de Fita-detalhe esgotada"
                Case "0605"
                    Campo6 = "Número de série invalido para a Memória de Fita-detalhe"
                Case "0606"
                    Campo6 = "Memória de Fita-detalhe não iniciada"
                Case "0607"
                    Campo6 = "Memória de Fita-detalhe não pode estar iniciada"
                Case "0608"
                    Campo6 = "Número de série da Memória de Fita-detalhe não confere"
                Case "0609"
                    Campo6 = "Erro Interno na Memória de Fita-detalhe"
                Case "0701"
                    Campo6 = "Valor inválido para o número do registro"
                Case "0702"
                    Campo6 = "Valor inválido para o número do item"
                Case "0703"
                    Campo6 = "Intervalo inválido para a leitura da MFD"
                Case "0704"
                    Campo6 = "Número de usuário inválido para MFD"
                Case "0801"
                    Campo6 = "Comando inválido com jornada fiscal fechada"
                Case "0802"
                    Campo6 = "Comando inválido com jornada fiscal aberta"
                Case "0803"
                    Campo6 = "Memória Fiscal esgotada"
                Case "0804"
                    Campo6 = "Jornada fiscal deve ser fechada"
                Case "0805"
                    Campo6 = "Não há meios de pagamento definidos"
                Case "0806"
                    Campo6 = "Excesso de meios de pagamento utilizados na jornada fiscal"
                Case "0807"
                    Campo6 = "Jornada fiscal sem movimento de vendas"
                Case "0808"
                    Campo6 = "Intervalo de jornada fiscal inválido"
                Case "0809"
                    Campo6 = "Existem mais dados para serem lidos"
                Case "080A"
                    Campo6 = "Não existem mais dados para serem lidos"
                Case "080B"
                    Campo6 = "Não pode abrir jornada fiscal"
                Case "080C"
                    Campo6 = "Não pode fechar jornada fiscal"
                Case "080D"
                    Campo6 = "Limite máximo do período fiscal atingido"
                Case "080E"
                    Campo6 = "Limite máximo do período fiscal não atingido"
                Case "080F"
                    Campo6 = "Abertura da jornada fiscal não permitida"
                Case "0901"
                    Campo6 = "Valor muito grande"
                Case "0902"
                    Campo6 = "Valor muito pequeno"
                Case "0903"
                    Campo6 = "Itens em excesso"
                Case "0904"
                    Campo6 = "Alíquotas em excesso"
                Case "0905"
                    Campo6 = "Desconto ou acréscimos em excesso"
                Case "0906"
                    Campo6 = "Meios de pagamento em excesso"
                Case "0907"
                    Campo6 = "Item não encontrado"
                Case "0908"
                    Campo6 = "Meio de pagamento não encontrado"
                Case "0909"
                    Campo6 = "Total nulo"
                Case "090C"
                    Campo6 = "Tipo de pagamento não definido"
                Case "090F"
                    Campo6 = "Alíquota não encontrada"
                Case "0910"
                    Campo6 = "Alíquota inválida"
                Case "0911"
                    Campo6 = "Excesso de meios de pagamento com CDC"
                Case "0912"
                    Campo6 = "Meio de pagamento com CDC já emitido"
                Case "0913"
                    Campo6 = "Meio de pagamento com CDC ainda não emitido"
                Case "0914"
                    Campo6 = "Leitura da Memória Fiscal – intervalo CRZ inválido"
                Case "0915"
                    Campo6 = "Leitura da Memória Fiscal – intervalo de data inválido"
                Case "0A01"
                    Campo6 = "Operação não permitida após desconto / acréscimo"
                Case "0A02"
                    Campo6 = "Operação não permitida após registro de pagamentos"
                Case "0A03"
                    Campo6 = "Tipo de item inválido"
                Case "0A04"
                    Campo6 = "Linha de descrição em branco"
                Case "0A05"
                    Campo6 = "Quantidade muito pequena"
                Case "0A06"
                    Campo6 = "Quantidade muito grande"
                Case "0A07"
                    Campo6 = "Total do item com valor muito alto"
                Case "0A08"
                    Campo6 = "Operação não permitida antes do registro de pagamentos"
                Case "0A09"
                    Campo6 = "Registro de pagamento incompleto"
                Case "0A0A"
                    Campo6 = "Registro de pagamento finalizado"
                Case "0A0B"
                    Campo6 = "Valor pago inválido"
                Case "0A0C"
                    Campo6 = "Valor de desconto ou acréscimo não permitido"
                Case "0A0E"
                    Campo6 = "Valor não pode ser zero"
                Case "0A0F"
                    Campo6 = "Operação não permitida antes do registro de itens"
                Case "0A11"
                    Campo6 = "Cancelamento de desconto e acréscimo somente para item atual"
                Case "0A12"
                    Campo6 = "Não foi possível cancelar último Cupom Fiscal"
                Case "0A13"
                    Campo6 = "Último Cupom Fiscal não encontrado"
                Case "0A14"
                    Campo6 = "Último Comprovante Não-Fiscal não encontrado"
                Case "0A15"
                    Campo6 = "Cancelamento de CDC necessária"
                Case "0A16"
                    Campo6 = "Número de item em Cupom Fiscal inválido"
                Case "0A17"
                    Campo6 = "Operação somente permitida após subtotalização"
                Case "0A18"
                    Campo6 = "Operação somente permitida durante a venda de itens"
                Case "0A19"
                    Campo6 = "Operação não permitida em item com desconto ou acréscimo"
                Case "0A1A"
                    Campo6 = "Dígitos de quantidade inválidos"
                Case "0A1B"
                    Campo6 = "Dígitos de valor unitário inválido"
                Case "0A1C"
                    Campo6 = "Não há desconto ou acréscimo a cancelar"
                Case "0A1D"
                    Campo6 = "Não há item para cancelar"
                Case "0A1E"
                    Campo6 = "Desconto ou acréscimo somente no item atual"
                Case "0A1F"
                    Campo6 = "Desconto ou acréscimo já efetuado"
                Case "0A20"
                    Campo6 = "Desconto ou acréscimo nulo não permitido"
                Case "0A21"
                    Campo6 = "Valor unitário inválido"
                Case "0A22"
                    Campo6 = "Quantidade inválida"
                Case "0A23"
                    Campo6 = "Código de item inválido"
                Case "0A24"
                    Campo6 = "Descrição inválida"
                Case "0A25"
                    Campo6 = "Operação de desconto ou acréscimo não permitida"
                Case "0A26"
                    Campo6 = "Mensagem promocional já impressa"
                Case "0A27"
                    Campo6 = "Linhas adicionais não podem ser impressas"
                Case "0A28"
                    Campo6 = "Dados do consumidor já impresso"
                Case "0A29"
                    Campo6 = "Dados do consumidor somente no fim do documento"
                Case "0A2A"
                    Campo6 = "Dados do consumidor somente no inicio do documento"
                Case "0A2B"
                    Campo6 = "Comando Inválido para o item"
                Case "0E01"
                    Campo6 = "Número de linhas em documento excedido"
                Case "0E02"
                    Campo6 = "Número do relatório inválido"
                Case "0E03"
                    Campo6 = "Operação não permitida após registro de itens"
                Case "0E04"
                    Campo6 = "Registro de valor nulo não permitido"
                Case "0E05"
                    Campo6 = "Não há desconto a cancelar"
                Case "0E06"
                    Campo6 = "Não há acréscimo a cancelar"
                Case "0E07"
                    Campo6 = "Operação somente permitida após subtotalização"
                Case "0E08"
                    Campo6 = "Operação somente permitida durante registro de itens"
                Case "0E09"
                    Campo6 = "Operação não-fiscal inválida"
                Case "0E0A"
                    Campo6 = "Último comprovante Não-Fiscal não encontrado"
                Case "0E0B"
                    Campo6 = "Meio de pagamento não encontrado"
                Case "0E0C"
                    Campo6 = "Não foi possível imprimir nova via"
                Case "0E0D"
                    Campo6 = "Não foi possível realizar reimpressão"
                Case "0E0E"
                    Campo6 = "Não foi possível imprimir nova parcela"
                Case "0E0F"
                    Campo6 = "Não há mais parcelas a imprimir"
                Case "0E10"
                    Campo6 = "Registro de item Não-Fiscal inválido"
                Case "0E11"
                    Campo6 = "Desconto ou acréscimo já efetuado"
                Case "0E12"
                    Campo6 = "Valor de desconto ou acréscimo inválido"
                Case "0E13"
                    Campo6 = "Não foi possível cancelar o item"
                Case "0E14"
                    Campo6 = "Itens em excesso"
                Case "0E15"
                    Campo6 = "Operação Não-Fiscal não cadastrada"
                Case "0E16"
                    Campo6 = "Excesso de relatórios / operações não-fiscais cadastradas"
                Case "0E17"
                    Campo6 = "Relatório não encontrado"
                Case "0E18"
                    Campo6 = "Comando não permitido"
                Case "0E19"
                    Campo6 = "Comando não permitido em operações não-fiscais para movimento de monetário"
                Case "0E1A"
                    Campo6 = "Comando permitido apenas em operações não-fiscais para movimento de monetário"
                Case "0E1B"
                    Campo6 = "Número de parcelas inválido para a emissão de CCD"
                Case "0E1C"
                    Campo6 = "Operação não fiscal já cadastrada"
                Case "0E1D"
                    Campo6 = "Relatório gerencial já cadastrado"
                Case "0E1E"
                    Campo6 = "Relatório Gerencial Inválido"
                Case "3001"
                    Campo6 = "Configuração de cheque não registrada"
                Case "3002"
                    Campo6 = "Configuração de cheque não encontrada"
                Case "3003"
                    Campo6 = "Valor do cheque já impresso"
                Case "3004"
                    Campo6 = "Nominal ao cheque já impresso"
                Case "3005"
                    Campo6 = "Linhas adicionais no cheque já impresso"
                Case "3006"
                    Campo6 = "Autenticação já impressa"
                Case "3007"
                    Campo6 = "Número máximo de autenticações já impresso"
                ' Any code that is not listed ends here, including gaps inside a group such as
                ' 0216.
                Case Else
                    Campo6 = "Erro desconhecido"
            End Select
            ' The report is built only when a decoded field differs from its exact success text or
            ' Campo7 is ERRO; printer and fiscal state alone never trigger it. Because these tests
            ' compare literal strings, any change to the success texts above must be mirrored
            ' here.
            If Campo2 <> "Campos sem erro." Or Campo3 <> "Porta aberta com sucesso." Or Campo6 <> "Resultado sem erro" Or Campo7 = "ERRO" Then
                ' Each line ends with Chr(13), a carriage return, so the message box shows one
                ' state per line; Campo7 is listed even when it says SUCESSO.
                If Campo7 <> "" Then EpsonRetornoECF = EpsonRetornoECF + "Retorno da função: " + Campo7 + Chr(13)
                If Campo2 <> "Campos sem erro." Then EpsonRetornoECF = EpsonRetornoECF + "Estado dos parâmetros: " + Campo2 + Chr(13)
                If Campo3 <> "Porta aberta com sucesso." Then EpsonRetornoECF = EpsonRetornoECF + "Estado da comunicação: " + Campo3 + Chr(13)
                ' Campo4 and Campo5 always hold at least one phrase at this point, so both state
                ' lines appear in every report; Meio receives start 1 and a length two characters
                ' short of the text.
                If Campo4 <> "" Then EpsonRetornoECF = EpsonRetornoECF + "Estado da impressora: " + Meio(Campo4, 1, Campo4.Length - 2) + Chr(13)
                If Campo5 <> "" Then EpsonRetornoECF = EpsonRetornoECF + "Estado fiscal: " + Meio(Campo5, 1, Campo5.Length - 2) + Chr(13)
                ' The execution line is added only when the code was not 0000.
                If Campo6 <> "Resultado sem erro" Then EpsonRetornoECF = EpsonRetornoECF + "Estado da execução: " + Campo6 + Chr(13)
                ' The box appears only when Exibe is True, and the same text is returned either
                ' way, so the caller still receives it.
                If Exibe And EpsonRetornoECF <> "" Then
                    KeyBloqueado(False)
                    MsgBox(EpsonRetornoECF, MsgBoxStyle.Exclamation, "ECF")
                End If
            End If
        Catch ex As Exception
            ' Any exception lands here, such as a non-hex slice or a reply shorter than 20
            ' characters. It is logged through GravaLogErro, and the function returns whatever
            ' text had been built so far.
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

End Module
