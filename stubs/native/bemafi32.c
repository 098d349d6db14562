/* Stand-in for BemaFI32.dll, the Bematech fiscal printer (ECF) driver: a ready printer that
   writes what it is sent to BemaFI32.txt in the working folder and keeps its memory in
   BemaFI32.ecf there (serial, CNPJ, IE, counters COO/CCF/CRZ/CRO/GNF/CER, grand total in cents,
   fiscal flags), so that reads after a sale show that sale. Answers go into the caller's
   space-filled strings as the driver writes them: fixed-width digits, dates ddmmyy, money in
   cents; daylight saving is flag 4 of the fiscal flags. Every call returns 1 (OK);
   RetornoImpressora answers ACK 6, ST1 0, ST2 0. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include <sys/stat.h>

static char serie[32] = "BE091010100011234567", cnpj[32] = "00000000000000", ie[32] = "ISENTO";
static long long coo, ccf, crz, cro = 1, gnf, cer, gt, cancelado, subtotal, pago, desconto;
static int flags, itens, dia_z, carregada;

static void carrega(void)
{
    carregada = 1;
    FILE *f = fopen("BemaFI32.ecf", "r");
    if (!f) return;
    if (fscanf(f, "%31s %31s %31s %lld %lld %lld %lld %lld %lld %lld %lld %lld %lld %d %d %d",
               serie, cnpj, ie, &coo, &ccf, &crz, &cro, &gnf, &cer, &gt, &cancelado, &subtotal,
               &pago, &flags, &itens, &dia_z) < 3) { }
    fclose(f);
}

static void salva(void)
{
    FILE *f = fopen("BemaFI32.ecf", "w");
    if (!f) return;
    fprintf(f, "%s %s %s %lld %lld %lld %lld %lld %lld %lld %lld %lld %lld %d %d %d\n", serie, cnpj,
            ie, coo, ccf, crz, cro, gnf, cer, gt, cancelado, subtotal, pago, flags, itens, dia_z);
    fclose(f);
}

static int imprime(const char *comando, const char *a, const char *b, const char *c)
{
    FILE *f = fopen("BemaFI32.txt", "a");
    if (f) {
        fprintf(f, "%s|%s|%s|%s\n", comando, a ? a : "", b ? b : "", c ? c : "");
        fclose(f);
    }
    /* a print that reads no counter keeps the memory as the file holds it */
    if (!carregada) carrega();
    salva();
    return 1;
}

/* the answer, left-aligned within the caller's buffer (which holds as many spaces as it may take) */
static int responde(char *buffer, const char *valor)
{
    size_t n = strlen(buffer), v = strlen(valor);
    memcpy(buffer, valor, v < n ? v : n);
    return 1;
}

static int numero(char *buffer, int digitos, long long valor)
{
    char texto[40];
    snprintf(texto, sizeof texto, "%0*lld", digitos, valor);
    return responde(buffer, texto);
}

/* "1.234,56", "1234.56" or "12" -> cents (or thousandths for quantities); parsed by hand, as
   strtod follows the program's locale */
static long long valor(const char *texto, int casas)
{
    long long inteiro = 0, fracao = 0;
    int virgula = texto && strchr(texto, ',') != NULL, depois = 0, digitos = 0, negativo = 0;
    for (const char *c = texto; c && *c; c++) {
        if (*c == '-') negativo = 1;
        else if (*c == (virgula ? ',' : '.')) depois = 1;
        else if (*c >= '0' && *c <= '9') {
            if (!depois) inteiro = inteiro * 10 + (*c - '0');
            else if (digitos < casas) { fracao = fracao * 10 + (*c - '0'); digitos++; }
        }
    }
    while (digitos++ < casas) fracao *= 10;
    for (int k = 0; k < casas; k++) inteiro *= 10;
    return negativo ? -(inteiro + fracao) : inteiro + fracao;
}

static int data(char *buffer, const char *formato)
{
    char texto[16];
    time_t agora = time(NULL);
    strftime(texto, sizeof texto, formato, localtime(&agora));
    return responde(buffer, texto);
}

static int hoje(void)
{
    time_t agora = time(NULL);
    struct tm *t = localtime(&agora);
    return (t->tm_year + 1900) * 10000 + (t->tm_mon + 1) * 100 + t->tm_mday;
}

/* status */
int Bematech_FI_VerificaImpressoraLigada(void) { return 1; }
int Bematech_FI_RetornoImpressora(int *ack, int *st1, int *st2) { *ack = 6; *st1 = 0; *st2 = 0; return 1; }
int Bematech_FI_FlagsFiscais(int *f)
{
    carrega();
    *f = flags | (dia_z == hoje() ? 8 : 0);
    return 1;
}
int Bematech_FI_VerificaZPendente(char *b) { return responde(b, "0"); }
int Bematech_FI_VerificaEstadoGaveta(int *estado) { *estado = 0; return 1; }

/* identity and counters */
int Bematech_FI_NumeroSerieMFD(char *b) { carrega(); return responde(b, serie); }
int Bematech_FI_CNPJMFD(char *b) { carrega(); return responde(b, cnpj); }
int Bematech_FI_InscricaoEstadualMFD(char *b) { carrega(); return responde(b, ie); }
int Bematech_FI_CGC_IE(char *c, char *i) { carrega(); responde(c, cnpj); return responde(i, ie); }
int Bematech_FI_NumeroCaixa(char *b) { return numero(b, 4, 1); }
int Bematech_FI_NumeroCupom(char *b) { carrega(); return numero(b, 6, coo); }
int Bematech_FI_ContadorCupomFiscalMFD(char *b) { carrega(); return numero(b, 6, ccf); }
int Bematech_FI_NumeroOperacoesNaoFiscais(char *b) { carrega(); return numero(b, 6, gnf); }
int Bematech_FI_ContadorRelatoriosGerenciaisMFD(char *b) { carrega(); return numero(b, 6, cer); }
int Bematech_FI_NumeroReducoes(char *b) { carrega(); return numero(b, 4, crz); }
int Bematech_FI_NumeroSubstituicoesProprietario(char *b) { carrega(); return numero(b, 4, cro); }
int Bematech_FI_GrandeTotal(char *b) { carrega(); return numero(b, 18, gt); }
int Bematech_FI_SubTotal(char *b) { carrega(); return numero(b, 14, subtotal - desconto); }
int Bematech_FI_Cancelamentos(char *b) { carrega(); return numero(b, 14, cancelado); }
int Bematech_FI_UltimoItemVendido(char *b) { carrega(); return numero(b, 4, itens); }
int Bematech_FI_DataMovimento(char *b) { return data(b, "%d%m%y"); }
int Bematech_FI_DataHoraImpressora(char *d, char *h) { data(d, "%d%m%y"); return data(h, "%H%M%S"); }
int Bematech_FI_VersaoFirmwareMFD(char *b) { return responde(b, "010101"); }
int Bematech_FI_ModeloImpressora(char *b) { return responde(b, "MP-4200 TH FI"); }
int Bematech_FI_MarcaModeloTipoImpressoraMFD(char *marca, char *modelo, char *tipo)
{
    responde(marca, "BEMATECH");
    responde(modelo, "MP-4200 TH FI");
    return responde(tipo, "ECF-IF");
}

/* sale */
static int abre(const char *cpf)
{
    carrega();
    coo++; ccf++;
    flags |= 1 | 32;
    subtotal = pago = desconto = 0;
    itens = 0;
    return imprime("AbreCupom", cpf, "", "");
}
int Bematech_FI_AbreCupom(const char *cpf) { return abre(cpf); }
int Bematech_FI_AbreCupomMFD(const char *cpf, const char *nome, const char *endereco) { return abre(cpf); }
int Bematech_FI_VendeItemDepartamento(const char *codigo, const char *descricao, const char *aliquota,
                                      const char *preco, const char *quantidade, const char *acrescimo,
                                      const char *descontoItem, const char *departamento, const char *unidade)
{
    carrega();
    long long item = valor(preco, 2) * valor(quantidade, 3) / 1000 + valor(acrescimo, 2) - valor(descontoItem, 2);
    subtotal += item;
    itens++;
    return imprime("VendeItem", codigo, descricao, quantidade);
}
int Bematech_FI_CancelaItemGenerico(const char *item) { return imprime("CancelaItem", item, "", ""); }
int Bematech_FI_IniciaFechamentoCupom(const char *acrescimoDesconto, const char *tipo, const char *v)
{
    carrega();
    long long quanto = tipo && tipo[0] == '%' ? subtotal * valor(v, 2) / 10000 : valor(v, 2);
    desconto = acrescimoDesconto && (acrescimoDesconto[0] == 'A' || acrescimoDesconto[0] == 'a') ? -quanto : quanto;
    flags |= 2;
    return imprime("IniciaFechamento", acrescimoDesconto, tipo, v);
}
int Bematech_FI_EfetuaFormaPagamento(const char *forma, const char *v)
{
    carrega();
    pago += valor(v, 2);
    return imprime("Pagamento", forma, v, "");
}
int Bematech_FI_TerminaFechamentoCupom(const char *mensagem)
{
    carrega();
    gt += subtotal - desconto;
    flags &= ~3;
    return imprime("FechaCupom", mensagem, "", "");
}
int Bematech_FI_CancelaCupom(void)
{
    carrega();
    if (!(flags & 1)) coo++;
    cancelado += subtotal - desconto;
    flags &= ~3;
    return imprime("CancelaCupom", "", "", "");
}

/* linked (card) receipts, non-fiscal operations, management reports */
int Bematech_FI_AbreComprovanteNaoFiscalVinculado(const char *forma, const char *v, const char *cupom)
{
    carrega(); coo++; gnf++;
    return imprime("AbreVinculado", forma, v, cupom);
}
int Bematech_FI_UsaComprovanteNaoFiscalVinculado(const char *texto) { return imprime("Vinculado", texto, "", ""); }
int Bematech_FI_FechaComprovanteNaoFiscalVinculado(void) { return imprime("FechaVinculado", "", "", ""); }
int Bematech_FI_Sangria(const char *v) { carrega(); coo++; gnf++; return imprime("Sangria", v, "", ""); }
int Bematech_FI_Suprimento(const char *v, const char *forma) { carrega(); coo++; gnf++; return imprime("Suprimento", v, forma, ""); }
int Bematech_FI_AbreRelatorioGerencialMFD(const char *indice)
{
    carrega(); coo++; cer++;
    return imprime("AbreGerencial", indice, "", "");
}
int Bematech_FI_RelatorioGerencial(const char *texto)
{
    return imprime("Gerencial", texto, "", "");
}
int Bematech_FI_FechaRelatorioGerencial(void) { return imprime("FechaGerencial", "", "", ""); }

/* readings */
int Bematech_FI_LeituraX(void) { carrega(); coo++; cer++; return imprime("LeituraX", "", "", ""); }
int Bematech_FI_ReducaoZ(const char *d, const char *h)
{
    carrega(); coo++; crz++;
    dia_z = hoje();
    flags &= ~3;
    return imprime("ReducaoZ", d, h, "");
}
/* the fiscal memory's reading (LMF) of a period of dates, printed as a document of its own;
   the CV0909 form also takes the kind, c (complete) or s (simplified) */
int Bematech_FI_LeituraMemoriaFiscalDataCV0909(const char *inicio, const char *fim, const char *tipo)
{
    carrega(); coo++;
    return imprime("LeituraMemoriaFiscalData", inicio, fim, tipo);
}
int Bematech_FI_LeituraMemoriaFiscalData(const char *inicio, const char *fim)
{
    return Bematech_FI_LeituraMemoriaFiscalDataCV0909(inicio, fim, "c");
}

/* set-up and drawer */
int Bematech_FI_FechaPortaSerial(void) { return 1; }
int Bematech_FI_ProgramaTruncamento(void) { return 1; }
/* daylight saving: flag 4 of the fiscal flags, switched on or off at each call, as the driver does */
int Bematech_FI_ProgramaHorarioVerao(void)
{
    carrega();
    flags ^= 4;
    return imprime("ProgramaHorarioVerao", flags & 4 ? "1" : "0", "", "");
}
int Bematech_FI_AcionaGaveta(void) { return imprime("AcionaGaveta", "", "", ""); }
int Bematech_FI_AcionaGuilhotinaMFD(const char *modo) { return imprime("AcionaGuilhotina", modo, "", ""); }

/* the day's CAT-52 (Cotepe) file, written from the printer's memory into C:/Bematech (the
   driver's folder) as the driver names it: BEF, the serial's last five characters, and an
   extension of day, month and year (two digits) each as one base-36 digit (31/12/26: .VCQ);
   E01 the ECF (serial, make, model), E02 the user (CNPJ, IE), E12 the date's counters (CRZ,
   COO, CRO) and grand total in cents. The date comes as dd/mm/yyyy. */
static char base36(int v) { return (char)(v < 10 ? '0' + v : 'A' + v - 10); }

int Bematech_FI_GeraRegistrosCAT52MFD(const char *arquivo, const char *data)
{
    int d, m, a;
    char nome[256];
    carrega();
    if (!data || sscanf(data, "%d/%d/%d", &d, &m, &a) != 3 || d < 1 || d > 31 || m < 1 || m > 12) return 0;
    mkdir("C:", 0777);
    mkdir("C:/Bematech", 0777);
    snprintf(nome, sizeof nome, "C:/Bematech/BEF%s.%c%c%c", serie + (strlen(serie) > 5 ? strlen(serie) - 5 : 0),
             base36(d), base36(m), base36(a % 100));
    FILE *f = fopen(nome, "w");
    if (!f) return 0;
    fprintf(f, "E01%-20s%-20s%-20s\r\n", serie, "BEMATECH", "MP-2000 TH FI");
    fprintf(f, "E02%-20s%-14s%-14s\r\n", serie, cnpj, ie);
    fprintf(f, "E12%-20s%04d%02d%02d%06lld%09lld%06lld%018lld\r\n", serie, a, m, d, crz, coo, cro, gt);
    fclose(f);
    return imprime("GeraRegistrosCAT52MFD", arquivo, data, nome);
}

/* the restaurant printer (FIR): the tables' items are kept in the printer's memory, one line each
   in BemaFI32.mesas (table|code|description|rate|quantity in thousandths|price in cents), until
   the table's receipt is opened (its items then go on the receipt) or they are cancelled or moved */
static int mesa_item(const char *linha, char *mesa, char *codigo)
{
    return sscanf(linha, "%31[^|]|%31[^|]|", mesa, codigo) == 2;
}

/* rewrites the tables' memory: each line of table `de` (and, if given, of product `codigo`) is
   dropped (para NULL) or moved to table `para`; `so_um` stops after the first. Gives the items'
   total in cents of the lines it took. */
static long long mesas_reescreve(const char *de, const char *codigo, const char *para, int so_um)
{
    FILE *f = fopen("BemaFI32.mesas", "r"), *g = fopen("BemaFI32.mesas.novo", "w");
    char linha[512], mesa[32], cod[32];
    long long total = 0;
    int feito = 0;
    if (!g) { if (f) fclose(f); return 0; }
    while (f && fgets(linha, sizeof linha, f)) {
        if (!feito && mesa_item(linha, mesa, cod) && atoi(mesa) == atoi(de) && (!codigo || strcmp(cod, codigo) == 0)) {
            char *p = strrchr(linha, '|'), *q = p;
            long long preco = atoll(p + 1), qtd;
            *q = 0; q = strrchr(linha, '|'); qtd = atoll(q + 1); *p = '|';
            total += preco * qtd / 1000;
            if (para) fprintf(g, "%s%s", para, strchr(linha, '|'));
            if (so_um) feito = 1;
            continue;
        }
        fputs(linha, g);
    }
    if (f) fclose(f);
    fclose(g);
    rename("BemaFI32.mesas.novo", "BemaFI32.mesas");
    return total;
}

int Bematech_FIR_RegistraVenda(const char *mesa, const char *codigo, const char *descricao, const char *aliquota,
                               const char *quantidade, const char *preco, const char *acrescimoDesconto, const char *v)
{
    FILE *f = fopen("BemaFI32.mesas", "a");
    if (!f) return 0;
    fprintf(f, "%d|%s|%s|%s|%lld|%lld\n", atoi(mesa), codigo, descricao, aliquota, valor(quantidade, 3), valor(preco, 2));
    fclose(f);
    return imprime("RegistraVenda", mesa, descricao, quantidade);
}
int Bematech_FIR_CancelaVenda(const char *mesa, const char *codigo, const char *descricao, const char *aliquota,
                              const char *quantidade, const char *preco, const char *acrescimoDesconto, const char *v)
{
    mesas_reescreve(mesa, codigo, NULL, 1);
    return imprime("CancelaVenda", mesa, descricao, quantidade);
}
int Bematech_FIR_TransferenciaMesa(const char *origem, const char *destino)
{
    char para[32];
    snprintf(para, sizeof para, "%d", atoi(destino));
    mesas_reescreve(origem, NULL, para, 0);
    return imprime("TransferenciaMesa", origem, destino, "");
}
/* the receipt of the table: opened with the table's items on it, which leave the table */
int Bematech_FIR_AbreCupomRestaurante(const char *mesa, const char *cpf)
{
    abre(cpf);
    long long total = mesas_reescreve(mesa, NULL, NULL, 0);
    carrega();
    subtotal += total;
    return imprime("AbreCupomRestaurante", mesa, cpf, "");
}
int Bematech_FIR_ImprimeCardapio(void) { return imprime("Cardapio", "", "", ""); }
