/* Stand-in for CTFClient.dll, the client library of the card payment host and its pinpad that
   061's Auttar calls (iniciaClientCTF, iniciaTransacaoCTF, continuaTransacaoCTF,
   finalizaTransacaoCTF). Each answers in the buffers it is given, as 061 reads them: a two-digit
   return code ("00" done, "99" a command for the program to carry out) and, in the loop, the
   command ("00" a result field named by its sub-field code, "01" a message, "02" a question that
   names the list after it, "05" a list "key:text;...", "06" a notice, "07" a field to type) with
   its text and length; the program's answer comes back in the same buffers on the next call.
   A sale (101 debit, 112 credit) of an amount is approved with the host's network (7011), card
   type (7306), NSU of its own counter (7081), authorisation (7095), customer's and
   establishment's slips naming amount and NSU (7302, 7303), "TRANSAC APROVADA" and result 0000
   (7300); a zero amount is declined with result 5300. The administrative function (128) offers
   the cancellation of a debit or credit transaction, asks its date, NSU and amount (7161, 7012,
   7005) and cancels a confirmed one it approved (else result 5372). A field or list left by the
   operator asks whether the operation is cancelled. finalizaTransacaoCTF confirms ("1") or undoes
   the pending transaction of the number given. The transactions are
   kept in CTFClient.txt in the working folder, one a line:
       nsu;operation;cents;authorisation;yyyymmdd;hhmm;number;document;state;cancelled nsu
   state PENDENTE, CONFIRMADA, DESFEITA or CANCELADA (a sale whose cancellation was confirmed). */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define ARQUIVO "CTFClient.txt"
#define REDE "999"               /* this host's network code (7011) */
#define NOME_REDE "REDE CTF LOCAL"

typedef struct {
    long nsu, centavos, autorizacao, original;
    char operacao[4], data[9], hora[5], numero[3], documento[21], situacao[11];
} Transacao;

static Transacao *lista;
static int total;

static void ler(void)
{
    char linha[256];
    FILE *f = fopen(ARQUIVO, "r");
    total = 0;
    if (!f) return;
    while (fgets(linha, sizeof linha, f)) {
        Transacao t;
        memset(&t, 0, sizeof t);
        if (sscanf(linha, "%ld;%3[^;];%ld;%ld;%8[^;];%4[^;];%2[^;];%20[^;];%10[^;];%ld", &t.nsu, t.operacao,
                   &t.centavos, &t.autorizacao, t.data, t.hora, t.numero, t.documento, t.situacao, &t.original) < 9)
            continue;
        lista = realloc(lista, (total + 1) * sizeof *lista);
        lista[total++] = t;
    }
    fclose(f);
}

static void gravar(void)
{
    FILE *f = fopen(ARQUIVO, "w");
    if (!f) return;
    for (int i = 0; i < total; i++)
        fprintf(f, "%06ld;%s;%ld;%ld;%s;%s;%s;%s;%s;%06ld\n", lista[i].nsu, lista[i].operacao, lista[i].centavos,
                lista[i].autorizacao, lista[i].data, lista[i].hora, lista[i].numero, lista[i].documento,
                lista[i].situacao, lista[i].original);
    fclose(f);
}

/* the session iniciaClientCTF opened: the terminal (establishment, store, terminal) and server */
static char terminal[32], servidor[16];

/* the function iniciaTransacaoCTF started */
static struct {
    int ativa;
    char operacao[4], numero[3], documento[21];
    long centavos;
    char tipo[4], data[7];      /* a cancellation's card type (101 or 112), date DDMMAA */
    long nsu;                   /* and NSU */
} tr;

/* the commands still to hand the program, and the return code once they are handed */
typedef struct { char comando[3], campo[5], texto[1024]; } Passo;
static Passo fila[16];
static int nfila, proximo;
static char fim[3];

enum { INICIO, MENU, DATA, NSU, VALOR, DESISTE };
static int fase, aguarda, interrompida;

static void copia(char *destino, const char *origem, size_t n)
{
    snprintf(destino, n, "%s", origem ? origem : "");
}

/* text without the spaces around it */
static void apara(char *destino, const char *origem, size_t n)
{
    if (!origem) origem = "";
    while (*origem == ' ') origem++;
    copia(destino, origem, n);
    for (size_t k = strlen(destino); k > 0 && destino[k - 1] == ' '; k--) destino[k - 1] = 0;
}

static void poe(const char *comando, const char *campo, const char *texto)
{
    if (nfila == (int)(sizeof fila / sizeof *fila)) return;
    copia(fila[nfila].comando, comando, 3);
    copia(fila[nfila].campo, campo, 5);
    copia(fila[nfila].texto, texto, sizeof fila[0].texto);
    nfila++;
}

/* asks what the phase needs; the answer comes with the next call */
static void pergunta(int f)
{
    switch (f) {
    case MENU:
        poe("02", "0000", "SELECIONE O PRODUTO DESEJADO");
        poe("05", "0000", "1:CANCELAMENTO DEBITO;2:CANCELAMENTO CREDITO");
        break;
    case DATA: poe("07", "7161", "DATA DA TRANSACAO ORIGINAL (DDMMAA)"); break;
    case NSU: poe("07", "7012", "NSU DA TRANSACAO ORIGINAL"); break;
    case VALOR: poe("07", "7005", "VALOR DA TRANSACAO ORIGINAL"); break;
    case DESISTE:
        poe("02", "0000", "OPERACAO CANCELADA?");
        poe("05", "0000", "1:SIM;2:NAO");
        break;
    }
    if (f != DESISTE) interrompida = f;
    fase = f;
    aguarda = 1;
}

static void recusa(const char *codigo)
{
    poe("00", "7300", codigo);
    copia(fim, "05", 3);
}

static void valor(char *texto, size_t n, long centavos)
{
    snprintf(texto, n, "%ld,%02ld", centavos / 100, centavos % 100);
}

static const char *tipo(const char *operacao)
{
    return strcmp(operacao, "101") == 0 ? "DEBITO" : "CREDITO";
}

/* approves the function: the sale, or the cancellation of the transaction original */
static void aprova(Transacao *original)
{
    Transacao t;
    char quantia[32], texto[1024], via[2][1024];
    time_t agora = time(NULL);
    memset(&t, 0, sizeof t);
    ler();
    for (int i = 0; i < total; i++)
        if (lista[i].nsu > t.nsu) t.nsu = lista[i].nsu;
    t.nsu++;
    t.autorizacao = 100000 + t.nsu;
    strftime(t.data, sizeof t.data, "%Y%m%d", localtime(&agora));
    strftime(t.hora, sizeof t.hora, "%H%M", localtime(&agora));
    copia(t.operacao, original ? "CNC" : tr.operacao, sizeof t.operacao);
    t.centavos = original ? original->centavos : tr.centavos;
    t.original = original ? original->nsu : 0;
    copia(t.numero, tr.numero, sizeof t.numero);
    copia(t.documento, tr.documento[0] ? tr.documento : "-", sizeof t.documento);
    copia(t.situacao, "PENDENTE", sizeof t.situacao);
    lista = realloc(lista, (total + 1) * sizeof *lista);
    lista[total++] = t;
    gravar();

    valor(quantia, sizeof quantia, t.centavos);
    const char *cartao = tipo(original ? original->operacao : tr.operacao);
    for (int v = 0; v < 2; v++) {
        char cancelada[32] = "";
        if (original) snprintf(cancelada, sizeof cancelada, "\\NSU CANCELADO %06ld", original->nsu);
        snprintf(via[v], sizeof via[v], "%s\\%s %s\\TERMINAL %s\\%.2s/%.2s/%.4s %.2s:%.2s\\NSU %06ld  AUT %06ld%s\\VALOR R$ %s\\%s",
                 NOME_REDE, original ? "CANCELAMENTO" : "VENDA", cartao, terminal, t.data + 6, t.data + 4, t.data,
                 t.hora, t.hora + 2, t.nsu, t.autorizacao, cancelada, quantia, v == 0 ? "VIA CLIENTE" : "VIA ESTABELECIMENTO");
    }
    poe("01", "0000", "TRANSACAO APROVADA");
    poe("00", "7011", REDE);
    poe("00", "7306", cartao);
    snprintf(texto, sizeof texto, "%06ld", t.nsu);
    poe("00", "7081", texto);
    snprintf(texto, sizeof texto, "%06ld", t.autorizacao);
    poe("00", "7095", texto);
    poe("00", "7302", via[0]);
    poe("00", "7303", via[1]);
    poe("00", "7085", "TRANSAC APROVADA");
    poe("00", "7300", "0000");
    copia(fim, "00", 3);
}

/* the cancellation asked: a confirmed transaction of the card type, date, NSU and amount given */
static void cancela(void)
{
    ler();
    for (int i = 0; i < total; i++) {
        Transacao *t = &lista[i];
        if (t->nsu == tr.nsu && t->centavos == tr.centavos && strcmp(t->operacao, tr.tipo) == 0 &&
            strcmp(t->situacao, "CONFIRMADA") == 0 && strncmp(tr.data, t->data + 6, 2) == 0 &&
            strncmp(tr.data + 2, t->data + 4, 2) == 0 && strncmp(tr.data + 4, t->data + 2, 2) == 0) {
            Transacao original = *t;
            aprova(&original);
            return;
        }
    }
    recusa("5372");
}

/* the program's answer to the field or list asked */
static void responde(int cancelada, const char *resposta)
{
    aguarda = 0;
    if (fase == DESISTE) {
        if (cancelada || strcmp(resposta, "1") == 0) {
            poe("06", "0000", "OPERACAO CANCELADA PELO OPERADOR");
            copia(fim, "06", 3);
        } else pergunta(interrompida);
        return;
    }
    if (cancelada) { pergunta(DESISTE); return; }
    switch (fase) {
    case MENU:
        if (strcmp(resposta, "1") && strcmp(resposta, "2")) { pergunta(MENU); return; }
        copia(tr.tipo, strcmp(resposta, "1") == 0 ? "101" : "112", sizeof tr.tipo);
        pergunta(DATA);
        break;
    case DATA:
        if (strlen(resposta) != 6) { pergunta(DATA); return; }
        copia(tr.data, resposta, sizeof tr.data);
        pergunta(NSU);
        break;
    case NSU:
        tr.nsu = atol(resposta);
        pergunta(VALOR);
        break;
    case VALOR:
        tr.centavos = atol(resposta);
        cancela();
        break;
    }
}

void iniciaClientCTF(char *retorno, const char *codigoTerminal, const char *versaoAplicativo,
                     const char *nomeAplicativo, const char *quantidadeIpsAcesso, const char *listaIpsAcesso,
                     const char *criptografia, const char *log, const char *interativo, const char *parametros)
{
    char lista15[16];
    /* the first address of the list: 15 characters of server, 5 of port, 4 of protocol */
    copia(lista15, listaIpsAcesso, sizeof lista15);
    apara(servidor, lista15, sizeof servidor);
    apara(terminal, codigoTerminal, sizeof terminal);
    if (!servidor[0] || !terminal[0] || atoi(quantidadeIpsAcesso ? quantidadeIpsAcesso : "") < 1) {
        servidor[0] = 0;
        copia(retorno, "04", 3);
        return;
    }
    copia(retorno, "00", 3);
}

void iniciaTransacaoCTF(char *retorno, const char *operacao, const char *valorVenda, const char *numeroDocumento,
                        const char *dataFiscal, const char *numeroTransacao)
{
    if (!servidor[0]) { copia(retorno, "02", 3); return; }
    if (!operacao || (strcmp(operacao, "101") && strcmp(operacao, "112") && strcmp(operacao, "128"))) {
        copia(retorno, "04", 3);
        return;
    }
    memset(&tr, 0, sizeof tr);
    copia(tr.operacao, operacao, sizeof tr.operacao);
    tr.centavos = atol(valorVenda ? valorVenda : "");
    apara(tr.documento, numeroDocumento, sizeof tr.documento);
    copia(tr.numero, numeroTransacao, sizeof tr.numero);
    tr.ativa = 1;
    nfila = proximo = aguarda = 0;
    fase = INICIO;
    fim[0] = 0;
    copia(retorno, "00", 3);
}

void continuaTransacaoCTF(char *retorno, char *comando, char *codigoSubCampo, char *mensagemDisplay,
                          char *tamanhoMensagem, char *controlaDisplay)
{
    if (!tr.ativa) { copia(retorno, "58", 3); return; }
    if (proximo == nfila) {
        nfila = proximo = 0;
        if (aguarda) {
            char digitado[64], resposta[64];
            int n = atoi(tamanhoMensagem);
            if (n < 0 || n >= (int)sizeof digitado) n = 0;
            snprintf(digitado, sizeof digitado, "%.*s", n, mensagemDisplay);
            apara(resposta, digitado, sizeof resposta);
            responde(strncmp(comando, "08", 2) == 0, resposta);
        } else if (fase == INICIO && !fim[0]) {
            if (strcmp(tr.operacao, "128") == 0) pergunta(MENU);
            else if (tr.centavos <= 0) recusa("5300");
            else {
                char quantia[32], texto[96];
                valor(quantia, sizeof quantia, tr.centavos);
                snprintf(texto, sizeof texto, "PROCESSANDO %s R$ %s", tipo(tr.operacao), quantia);
                poe("01", "0000", texto);
                aprova(NULL);
            }
        }
    }
    if (proximo < nfila) {
        Passo *p = &fila[proximo++];
        strcpy(comando, p->comando);
        strcpy(codigoSubCampo, p->campo);
        strcpy(mensagemDisplay, p->texto);
        sprintf(tamanhoMensagem, "%05d", (int)strlen(p->texto));
        copia(retorno, "99", 3);
        return;
    }
    tr.ativa = 0;
    copia(retorno, fim[0] ? fim : "06", 3);
}

void finalizaTransacaoCTF(char *retorno, const char *confirmarTransacao, const char *numeroTransacao,
                          const char *dataFiscal)
{
    int achada = -1;
    ler();
    for (int i = 0; i < total; i++)
        if (strcmp(lista[i].situacao, "PENDENTE") == 0 && numeroTransacao && strcmp(lista[i].numero, numeroTransacao) == 0)
            achada = i;
    if (achada < 0) { copia(retorno, "21", 3); return; }
    int confirma = confirmarTransacao && strcmp(confirmarTransacao, "1") == 0;
    copia(lista[achada].situacao, confirma ? "CONFIRMADA" : "DESFEITA", sizeof lista[achada].situacao);
    for (int i = 0; confirma && i < total; i++)
        if (lista[achada].original && lista[i].nsu == lista[achada].original)
            copia(lista[i].situacao, "CANCELADA", sizeof lista[i].situacao);
    gravar();
    copia(retorno, "00", 3);
}
