/* Stand-in for CliSiTef32I.dll (also written CliSitef32I.dll), the client library of the card
   payment host and its pinpad that 061_BellaTo's Sitef drives. No host and no pinpad here: the
   library approves what it is asked from its input and keeps its transactions in CliSiTef.txt in
   the working folder (run/), one a line:

       NSU;OPERACAO;VALOR;SITUACAO;DOCUMENTO;ORIGINAL

   OPERACAO is DEBITO, CREDITO or CANCELAMENTO, VALOR the amount (25,00), SITUACAO PENDENTE until
   FinalizaTransacaoSiTefInterativo makes it CONFIRMADA or DESFEITA (a sale later cancelled is
   CANCELADA), DOCUMENTO the fiscal document the function was started for, and ORIGINAL the NSU a
   cancellation undid. NSUs are this library's own counter (the highest in the file, plus one).

   Functions: 2 a debit card sale, 3 a credit card sale, 200 the administrative menu, whose
   options are the cancellation of a debit or a credit sale. ContinuaFuncaoSiTefInterativo leads
   the dialogue with the commands the program handles: 3 a message, 4 a menu's title, 21 a menu
   (options "1:text;2:text;"), 22 a message to acknowledge, 20 a yes/no question (answer 0 yes,
   1 no), 30 and 34 a field to type (the answer comes back in the buffer on the next call), and 0
   a result field (131 network, 132 card type, 156 its name, 134 NSU, 135 authorisation, 121 the
   customer's slip, 122 the establishment's slip). It returns 10000 while the dialogue goes on,
   0 when it ends approved, and the program's error codes otherwise. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define ARQUIVO "CliSiTef.txt"
#define MAXTRANS 1000

typedef struct {
    long nsu;
    char operacao[16];
    long centavos;
    char situacao[16];
    char documento[32];
    long original;
} Transacao;

static Transacao trans[MAXTRANS];
static int ntrans;

static char servidor[64], loja[16], terminal[16];
static int configurado;

/* the function under way */
static int funcao, passo, opcao;
static long centavos, nsuAlvo, nsu;
static char documento[32], digitos[8], autorizacao[8];

static void carrega(void)
{
    char linha[256];
    FILE *f = fopen(ARQUIVO, "r");
    ntrans = 0;
    if (!f) return;
    while (ntrans < MAXTRANS && fgets(linha, sizeof linha, f)) {
        Transacao *t = &trans[ntrans];
        char valor[24] = "";
        memset(t, 0, sizeof *t);
        if (sscanf(linha, "%ld;%15[^;];%23[^;];%15[^;];%31[^;\n];%ld", &t->nsu, t->operacao, valor, t->situacao, t->documento, &t->original) < 4)
            continue;
        if (strcmp(t->documento, "-") == 0) t->documento[0] = 0;
        t->centavos = atol(valor) * 100 + (strchr(valor, ',') ? atol(strchr(valor, ',') + 1) : 0);
        ntrans++;
    }
    fclose(f);
}

static void grava(void)
{
    FILE *f = fopen(ARQUIVO, "w");
    if (!f) return;
    for (int i = 0; i < ntrans; i++) {
        Transacao *t = &trans[i];
        fprintf(f, "%06ld;%s;%ld,%02ld;%s;%s;", t->nsu, t->operacao, t->centavos / 100, t->centavos % 100, t->situacao, t->documento[0] ? t->documento : "-");
        if (t->original) fprintf(f, "%06ld", t->original);
        fputc('\n', f);
    }
    fclose(f);
}

static long novoNsu(void)
{
    long n = 0;
    for (int i = 0; i < ntrans; i++)
        if (trans[i].nsu > n) n = trans[i].nsu;
    return n + 1;
}

static void acrescenta(long n, const char *operacao, long valor, const char *situacao, long original)
{
    if (ntrans >= MAXTRANS) return;
    Transacao *t = &trans[ntrans++];
    memset(t, 0, sizeof *t);
    t->nsu = n;
    snprintf(t->operacao, sizeof t->operacao, "%s", operacao);
    t->centavos = valor;
    snprintf(t->situacao, sizeof t->situacao, "%s", situacao);
    snprintf(t->documento, sizeof t->documento, "%s", documento);
    t->original = original;
}

/* an amount as the program writes it (25,00 / 25.00 / 1.234,56) in cents; -1 if none */
static long emCentavos(const char *texto)
{
    long inteiro = 0, fracao = 0;
    int digitosFracao = 0, temDigito = 0;
    const char *sep = NULL;
    for (const char *p = texto; *p; p++)
        if (*p == ',' || *p == '.') sep = p;
    if (sep && strlen(sep + 1) > 2) sep = NULL; /* a thousands separator */
    for (const char *p = texto; *p; p++) {
        if (!isdigit((unsigned char)*p)) continue;
        temDigito = 1;
        if (sep && p > sep) { if (digitosFracao < 2) { fracao = fracao * 10 + (*p - '0'); digitosFracao++; } }
        else inteiro = inteiro * 10 + (*p - '0');
    }
    if (digitosFracao == 1) fracao *= 10;
    return temDigito ? inteiro * 100 + fracao : -1;
}

static const char *nomeOperacao(int f) { return f == 2 ? "DEBITO" : "CREDITO"; }

static int ConfiguraSitef(const char *ip, const char *codigoLoja, const char *codigoTerminal)
{
    configurado = 0;
    /* a blank server address: "invalid or unresolved IP address" */
    if (!ip || !*ip || strspn(ip, " ") == strlen(ip)) return 1;
    snprintf(servidor, sizeof servidor, "%s", ip);
    snprintf(loja, sizeof loja, "%s", codigoLoja ? codigoLoja : "");
    snprintf(terminal, sizeof terminal, "%s", codigoTerminal ? codigoTerminal : "");
    configurado = 1;
    return 0;
}

int ConfiguraIntSiTefInterativo(const char *ip, const char *codigoLoja, const char *codigoTerminal, short reservado)
{
    return ConfiguraSitef(ip, codigoLoja, codigoTerminal);
}

int ConfiguraIntSiTefInterativoEx(const char *ip, const char *codigoLoja, const char *codigoTerminal, short reservado, const char *parametros)
{
    return ConfiguraSitef(ip, codigoLoja, codigoTerminal);
}

int IniciaFuncaoSiTefInterativo(int operacao, const char *valor, const char *numeroDocumento, const char *dataFiscal,
                                const char *horarioFiscal, const char *operador, const char *restricoes)
{
    if (!configurado) return -1;
    if (operacao != 2 && operacao != 3 && operacao != 200) return -3;
    funcao = operacao;
    passo = 0;
    opcao = 0;
    nsu = nsuAlvo = 0;
    centavos = emCentavos(valor ? valor : "");
    if (funcao != 200 && centavos < 0) { funcao = 0; return -20; }
    snprintf(documento, sizeof documento, "%s", numeroDocumento ? numeroDocumento : "");
    return 10000;
}

static int mensagem(int *comando, int *tipoCampo, char *buffer, int tamanho, int cmd, const char *texto)
{
    *comando = cmd;
    *tipoCampo = 0;
    snprintf(buffer, tamanho, "%s", texto);
    return 10000;
}

static int campo(int *comando, int *tipoCampo, short *minimo, short *maximo, char *buffer, int tamanho, int cmd, int min, int max, const char *texto)
{
    *minimo = min;
    *maximo = max;
    return mensagem(comando, tipoCampo, buffer, tamanho, cmd, texto);
}

static int resultado(int *comando, int *tipoCampo, char *buffer, int tamanho, int tipo, const char *texto)
{
    *comando = 0;
    *tipoCampo = tipo;
    snprintf(buffer, tamanho, "%s", texto);
    return 10000;
}

/* the customer's (via 1) or the establishment's (via 2) slip of the operation under way */
static void comprovante(char *buffer, int tamanho, int via)
{
    char data[32];
    time_t agora = time(NULL);
    strftime(data, sizeof data, "%d/%m/%Y %H:%M", localtime(&agora));
    if (funcao == 200)
        snprintf(buffer, tamanho,
                 "CANCELAMENTO DE %s\nVIA %s\nLOJA %s TERMINAL %s\nNSU %06ld\nNSU ORIGINAL %06ld\nVALOR CANCELADO R$ %ld,%02ld\n%s\n",
                 opcao == 1 ? "DEBITO" : "CREDITO", via == 1 ? "CLIENTE" : "ESTABELECIMENTO", loja, terminal, nsu, nsuAlvo,
                 centavos / 100, centavos % 100, data);
    else
        snprintf(buffer, tamanho,
                 "VENDA %s A VISTA\nVIA %s\nLOJA %s TERMINAL %s\nCARTAO ************%s\nVALOR R$ %ld,%02ld\nNSU %06ld AUTORIZACAO %s\nDOC %s\n%s\n",
                 nomeOperacao(funcao), via == 1 ? "CLIENTE" : "ESTABELECIMENTO", loja, terminal, digitos,
                 centavos / 100, centavos % 100, nsu, autorizacao, documento, data);
}

/* the answer the program left in the buffer, as text */
static void resposta(char *texto, int tamanho, const char *buffer)
{
    snprintf(texto, tamanho, "%s", buffer);
    for (char *p = texto + strlen(texto); p > texto && p[-1] == ' '; ) *--p = 0;
}

static int venda(int *comando, int *tipoCampo, short *minimo, short *maximo, char *buffer, int tamanho)
{
    char texto[64], rede[96];
    switch (passo++) {
    case 0:
        if (centavos == 0)
            return mensagem(comando, tipoCampo, buffer, tamanho, 22, "Transacao negada: valor da venda zerado");
        return mensagem(comando, tipoCampo, buffer, tamanho, 3, "Insira ou passe o cartao");
    case 1:
        if (centavos == 0) { funcao = 0; return -40; }
        return campo(comando, tipoCampo, minimo, maximo, buffer, tamanho, 30, 4, 4, "Forneca os 4 digitos finais do cartao");
    case 2:
        resposta(texto, sizeof texto, buffer);
        if (strlen(texto) != 4 || strspn(texto, "0123456789") != 4) return -41;
        snprintf(digitos, sizeof digitos, "%s", texto);
        /* approved: the host's NSU and an authorisation code drawn from it and the amount */
        carrega();
        nsu = novoNsu();
        snprintf(autorizacao, sizeof autorizacao, "%06ld", (nsu * 7919 + centavos * 31 + atol(digitos)) % 1000000);
        acrescenta(nsu, nomeOperacao(funcao), centavos, "PENDENTE", 0);
        grava();
        return mensagem(comando, tipoCampo, buffer, tamanho, 3, "Transacao aprovada");
    case 3:
        snprintf(rede, sizeof rede, "REDE %s", servidor);
        return resultado(comando, tipoCampo, buffer, tamanho, 131, rede);
    case 4:
        snprintf(texto, sizeof texto, "%d", funcao);
        return resultado(comando, tipoCampo, buffer, tamanho, 132, texto);
    case 5:
        return resultado(comando, tipoCampo, buffer, tamanho, 156, nomeOperacao(funcao));
    case 6:
        snprintf(texto, sizeof texto, "%06ld", nsu);
        return resultado(comando, tipoCampo, buffer, tamanho, 134, texto);
    case 7:
        return resultado(comando, tipoCampo, buffer, tamanho, 135, autorizacao);
    case 8:
    case 9:
        *comando = 0;
        *tipoCampo = passo == 9 ? 121 : 122;
        comprovante(buffer, tamanho, passo == 9 ? 1 : 2);
        return 10000;
    }
    funcao = 0;
    return 0;
}

static Transacao *procura(long n)
{
    for (int i = 0; i < ntrans; i++)
        if (trans[i].nsu == n) return &trans[i];
    return NULL;
}

static int administrativa(int *comando, int *tipoCampo, short *minimo, short *maximo, char *buffer, int tamanho)
{
    char texto[128];
    Transacao *t;
    switch (passo++) {
    case 0:
        return mensagem(comando, tipoCampo, buffer, tamanho, 4, "Selecione a opcao desejada");
    case 1:
        return mensagem(comando, tipoCampo, buffer, tamanho, 21, "1:Cancelamento de debito;2:Cancelamento de credito;");
    case 2:
        resposta(texto, sizeof texto, buffer);
        opcao = atoi(texto);
        if (opcao != 1 && opcao != 2) return -41;
        return campo(comando, tipoCampo, minimo, maximo, buffer, tamanho, 30, 1, 15, "Forneca o numero do documento a ser cancelado (NSU)");
    case 3:
        resposta(texto, sizeof texto, buffer);
        nsuAlvo = atol(texto);
        return campo(comando, tipoCampo, minimo, maximo, buffer, tamanho, 34, 1, 12, "Forneca o valor da transacao a ser cancelada");
    case 4:
        resposta(texto, sizeof texto, buffer);
        centavos = emCentavos(texto);
        carrega();
        t = procura(nsuAlvo);
        /* only a confirmed sale of the chosen kind and of that amount is cancelled */
        if (!t || strcmp(t->situacao, "CONFIRMADA") != 0 || strcmp(t->operacao, opcao == 1 ? "DEBITO" : "CREDITO") != 0 || t->centavos != centavos) {
            passo = 100;
            return mensagem(comando, tipoCampo, buffer, tamanho, 22, "Transacao original nao encontrada");
        }
        snprintf(texto, sizeof texto, "Confirma o cancelamento do NSU %06ld de R$ %ld,%02ld?", nsuAlvo, centavos / 100, centavos % 100);
        return mensagem(comando, tipoCampo, buffer, tamanho, 20, texto);
    case 5:
        resposta(texto, sizeof texto, buffer);
        if (texto[0] != '0') { funcao = 0; return -2; }
        carrega();
        t = procura(nsuAlvo);
        if (!t) { funcao = 0; return -40; }
        nsu = novoNsu();
        snprintf(t->situacao, sizeof t->situacao, "CANCELADA");
        acrescenta(nsu, "CANCELAMENTO", centavos, "CONFIRMADA", nsuAlvo);
        grava();
        snprintf(texto, sizeof texto, "REDE %s", servidor);
        return resultado(comando, tipoCampo, buffer, tamanho, 131, texto);
    case 6:
        snprintf(texto, sizeof texto, "%06ld", nsu);
        return resultado(comando, tipoCampo, buffer, tamanho, 134, texto);
    case 7:
    case 8:
        *comando = 0;
        *tipoCampo = passo == 8 ? 121 : 122;
        comprovante(buffer, tamanho, passo == 8 ? 1 : 2);
        return 10000;
    case 100:
        funcao = 0;
        return -40;
    }
    funcao = 0;
    return 0;
}

int ContinuaFuncaoSiTefInterativo(int *comando, int *tipoCampo, short *minimo, short *maximo, char *buffer, int tamanho, int continuar)
{
    int r;
    if (!funcao) return -9;
    /* the program interrupts the dialogue (a window closed, a command it does not know) */
    if (continuar == -1) { funcao = 0; return -2; }
    *minimo = *maximo = 0;
    r = funcao == 200 ? administrativa(comando, tipoCampo, minimo, maximo, buffer, tamanho)
                      : venda(comando, tipoCampo, minimo, maximo, buffer, tamanho);
    if (r == 0) { *comando = 0; *tipoCampo = 0; buffer[0] = 0; }
    return r;
}

/* the same fiscal document: its number as the program keeps it, as a number (none is 0, 0042 is 42) */
static int mesmoDocumento(const char *a, const char *b)
{
    if (strcmp(a, b) == 0) return 1;
    return strspn(a, "0123456789") == strlen(a) && strspn(b, "0123456789") == strlen(b) && atol(a) == atol(b);
}

/* confirms (1) or undoes (0) the pending transactions of the fiscal document */
int FinalizaTransacaoSiTefInterativo(short confirma, const char *numeroDocumento, const char *dataFiscal, const char *horarioFiscal)
{
    const char *doc = numeroDocumento ? numeroDocumento : "";
    carrega();
    for (int i = 0; i < ntrans; i++)
        if (strcmp(trans[i].situacao, "PENDENTE") == 0 && mesmoDocumento(trans[i].documento, doc))
            snprintf(trans[i].situacao, sizeof trans[i].situacao, "%s", confirma ? "CONFIRMADA" : "DESFEITA");
    grava();
    return 0;
}

/* the pinpad is the stand-in's own, always attached */
int VerificaPresencaPinPad(void)
{
    return 1;
}
