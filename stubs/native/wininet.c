/* Stand-in for wininet.dll's FTP client (the functions 012's ClassesInternet declares): a plain
   FTP client over TCP in passive mode, speaking to whatever server InternetConnectA names (here the
   FTP stand-in, stubs/Ftp). Handles are small numbers into a table: sessions and file searches.
   Port 0 is the default FTP port (21), as in WinINet. */
#define _GNU_SOURCE
#include <arpa/inet.h>
#include <ctype.h>
#include <fnmatch.h>
#include <netdb.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/socket.h>
#include <unistd.h>

typedef struct { int dwLowDate, dwHighDate; } FILETIME;
typedef struct {
    int dwFileAttributes;
    FILETIME ftCreationTime, ftLastAccessTime, ftLastWriteTime;
    int nFileSizeHigh, nFileSizeLow, dwReserved0, dwReserved1;
    char cFileName[260];
    char cAlternate[14];
} WIN32_FIND_DATA;

#define MAXH 64
enum { LIVRE, INTERNET, SESSAO, BUSCA };
typedef struct {
    int tipo;
    int sock;            /* sessão: conexão de controle */
    char host[256];
    char **nomes;        /* busca: nomes encontrados e tamanhos */
    long long *tamanhos;
    int total, atual;
} Handle;
static Handle handles[MAXH];

static int novo_handle(int tipo)
{
    for (int i = 1; i < MAXH; i++)
        if (handles[i].tipo == LIVRE) { memset(&handles[i], 0, sizeof(Handle)); handles[i].tipo = tipo; handles[i].sock = -1; return i; }
    return 0;
}

static Handle *sessao(int h)
{
    return (h > 0 && h < MAXH && handles[h].tipo == SESSAO) ? &handles[h] : NULL;
}

static int conecta(const char *host, int porta)
{
    struct addrinfo dica = {0}, *res, *r;
    char p[16];
    int s = -1;
    dica.ai_socktype = SOCK_STREAM;
    snprintf(p, sizeof p, "%d", porta);
    if (getaddrinfo(host, p, &dica, &res) != 0) return -1;
    for (r = res; r; r = r->ai_next) {
        s = socket(r->ai_family, r->ai_socktype, r->ai_protocol);
        if (s < 0) continue;
        if (connect(s, r->ai_addr, r->ai_addrlen) == 0) break;
        close(s); s = -1;
    }
    freeaddrinfo(res);
    return s;
}

/* lê uma resposta (com as linhas de continuação "nnn-") e devolve o código */
static int resposta(int s, char *texto, size_t n)
{
    char linha[1024];
    int codigo = 0, primeira = 1;
    for (;;) {
        size_t k = 0;
        char c;
        while (k < sizeof linha - 1) {
            ssize_t r = recv(s, &c, 1, 0);
            if (r <= 0) return -1;
            if (c == '\n') break;
            if (c != '\r') linha[k++] = c;
        }
        linha[k] = 0;
        if (primeira) {
            codigo = atoi(linha);
            if (texto) snprintf(texto, n, "%s", linha);
            primeira = 0;
            if (k < 4 || linha[3] != '-') return codigo;
        } else if (k >= 4 && atoi(linha) == codigo && linha[3] == ' ') {
            return codigo;
        }
    }
}

static int comando(int s, char *texto, size_t n, const char *fmt, const char *arg)
{
    char buf[1200];
    int k = snprintf(buf, sizeof buf, fmt, arg ? arg : "");
    if (k < 0 || (size_t)k >= sizeof buf - 2) return -1;
    strcat(buf, "\r\n");
    if (send(s, buf, strlen(buf), 0) < 0) return -1;
    return resposta(s, texto, n);
}

/* abre a conexão de dados passiva */
static int passivo(Handle *h)
{
    char texto[1024];
    int a, b, c, d, p1, p2;
    if (comando(h->sock, texto, sizeof texto, "PASV", NULL) != 227) return -1;
    char *q = strchr(texto, '(');
    if (!q || sscanf(q + 1, "%d,%d,%d,%d,%d,%d", &a, &b, &c, &d, &p1, &p2) != 6) return -1;
    char ip[64];
    snprintf(ip, sizeof ip, "%d.%d.%d.%d", a, b, c, d);
    return conecta(ip, p1 * 256 + p2);
}

int InternetOpenA(const char *agente, int acesso, const char *proxy, const char *bypass, int flags)
{
    (void)agente; (void)acesso; (void)proxy; (void)bypass; (void)flags;
    return novo_handle(INTERNET);
}

int InternetConnectA(int hInternet, const char *servidor, short porta, const char *usuario, const char *senha, int servico, int flags, int contexto)
{
    (void)servico; (void)flags; (void)contexto;
    if (hInternet <= 0 || hInternet >= MAXH || handles[hInternet].tipo != INTERNET || !servidor) return 0;
    int s = conecta(servidor, porta ? (unsigned short)porta : 21);
    if (s < 0) return 0;
    int c = resposta(s, NULL, 0);
    if (c != 220) { close(s); return 0; }
    c = comando(s, NULL, 0, "USER %s", usuario ? usuario : "anonymous");
    if (c == 331) c = comando(s, NULL, 0, "PASS %s", senha ? senha : "");
    if (c != 230 || comando(s, NULL, 0, "TYPE I", NULL) != 200) { close(s); return 0; }
    int h = novo_handle(SESSAO);
    if (!h) { close(s); return 0; }
    handles[h].sock = s;
    strncpy(handles[h].host, servidor, sizeof handles[h].host - 1);
    return h;
}

int FtpGetCurrentDirectoryA(int h, char *buf, int *tamanho)
{
    Handle *x = sessao(h);
    char texto[1024];
    if (!x || !buf || !tamanho || comando(x->sock, texto, sizeof texto, "PWD", NULL) != 257) return 0;
    char *a = strchr(texto, '"'), *b = a ? strchr(a + 1, '"') : NULL;
    if (!a || !b || b - a - 1 >= *tamanho) return 0;
    memcpy(buf, a + 1, b - a - 1);
    buf[b - a - 1] = 0;
    *tamanho = (int)(b - a - 1);
    return 1;
}

int FtpSetCurrentDirectoryA(int h, const char *dir)
{
    Handle *x = sessao(h);
    return x && dir && comando(x->sock, NULL, 0, "CWD %s", dir) == 250;
}

int FtpCreateDirectoryA(int h, const char *dir)
{
    Handle *x = sessao(h);
    return x && dir && comando(x->sock, NULL, 0, "MKD %s", dir) == 257;
}

int FtpRemoveDirectoryA(int h, const char *dir)
{
    Handle *x = sessao(h);
    return x && dir && comando(x->sock, NULL, 0, "RMD %s", dir) == 250;
}

int FtpDeleteFileA(int h, const char *arquivo)
{
    Handle *x = sessao(h);
    return x && arquivo && comando(x->sock, NULL, 0, "DELE %s", arquivo) == 250;
}

int FtpRenameFileA(int h, const char *de, const char *para)
{
    Handle *x = sessao(h);
    return x && de && para && comando(x->sock, NULL, 0, "RNFR %s", de) == 350 && comando(x->sock, NULL, 0, "RNTO %s", para) == 250;
}

static int transfere(int origem, int destino)
{
    char buf[65536];
    ssize_t n;
    while ((n = read(origem, buf, sizeof buf)) > 0)
        if (write(destino, buf, n) != n) return 0;
    return n == 0;
}

int FtpGetFileA(int h, const char *remoto, const char *local, int falhaSeExiste, int atributos, int flags, int *contexto)
{
    (void)atributos; (void)flags; (void)contexto;
    Handle *x = sessao(h);
    if (!x || !remoto || !local) return 0;
    if (falhaSeExiste && access(local, F_OK) == 0) return 0;
    int d = passivo(x);
    if (d < 0) return 0;
    int c = comando(x->sock, NULL, 0, "RETR %s", remoto);
    if (c != 150 && c != 125) { close(d); return 0; }
    FILE *f = fopen(local, "wb");
    int ok = f && transfere(d, fileno(f));
    if (f) fclose(f);
    close(d);
    return resposta(x->sock, NULL, 0) == 226 && ok;
}

int FtpPutFileA(int h, const char *local, const char *remoto, int flags, int contexto)
{
    (void)flags; (void)contexto;
    Handle *x = sessao(h);
    if (!x || !local || !remoto) return 0;
    FILE *f = fopen(local, "rb");
    if (!f) return 0;
    int d = passivo(x);
    if (d < 0) { fclose(f); return 0; }
    int c = comando(x->sock, NULL, 0, "STOR %s", remoto);
    if (c != 150 && c != 125) { close(d); fclose(f); return 0; }
    int ok = transfere(fileno(f), d);
    fclose(f);
    close(d);
    return resposta(x->sock, NULL, 0) == 226 && ok;
}

static void preenche(Handle *b, WIN32_FIND_DATA *dados)
{
    memset(dados, 0, sizeof *dados);
    dados->dwFileAttributes = 0x80; /* FILE_ATTRIBUTE_NORMAL */
    strncpy(dados->cFileName, b->nomes[b->atual], sizeof dados->cFileName - 1);
    dados->nFileSizeLow = (int)(b->tamanhos[b->atual] & 0xffffffff);
    dados->nFileSizeHigh = (int)(b->tamanhos[b->atual] >> 32);
}

/* lista a pasta atual (NLST), fica com os nomes que casam com o padrão (sem distinguir
   maiúsculas, como no Windows) e pergunta o tamanho de cada um (SIZE) */
int FtpFindFirstFileA(int h, const char *padrao, WIN32_FIND_DATA *dados, int flags, int contexto)
{
    (void)flags; (void)contexto;
    Handle *x = sessao(h);
    if (!x || !dados) return 0;
    int d = passivo(x);
    if (d < 0) return 0;
    int c = comando(x->sock, NULL, 0, "NLST", NULL);
    if (c != 150 && c != 125) { close(d); return 0; }
    size_t cap = 0, tam = 0;
    char *lista = NULL, buf[4096];
    ssize_t n;
    while ((n = recv(d, buf, sizeof buf, 0)) > 0) {
        if (tam + n + 1 > cap) { cap = (tam + n + 1) * 2; lista = realloc(lista, cap); }
        memcpy(lista + tam, buf, n);
        tam += n;
    }
    close(d);
    if (resposta(x->sock, NULL, 0) != 226) { free(lista); return 0; }
    int hb = novo_handle(BUSCA);
    if (!hb) { free(lista); return 0; }
    Handle *b = &handles[hb];
    char *salva = NULL;
    if (lista) {
        lista[tam] = 0;
        for (char *nome = strtok_r(lista, "\r\n", &salva); nome; nome = strtok_r(NULL, "\r\n", &salva)) {
            char *base = strrchr(nome, '/');
            base = base ? base + 1 : nome;
            if (padrao && *padrao && fnmatch(padrao, base, FNM_CASEFOLD) != 0) continue;
            char texto[1024];
            long long tamanho = 0;
            if (comando(x->sock, texto, sizeof texto, "SIZE %s", base) == 213) tamanho = atoll(texto + 4);
            b->nomes = realloc(b->nomes, (b->total + 1) * sizeof(char *));
            b->tamanhos = realloc(b->tamanhos, (b->total + 1) * sizeof(long long));
            b->nomes[b->total] = strdup(base);
            b->tamanhos[b->total] = tamanho;
            b->total++;
        }
        free(lista);
    }
    if (b->total == 0) { b->tipo = LIVRE; return 0; }
    preenche(b, dados);
    return hb;
}

/* avança a busca e devolve o próximo registro, que o chamador passa por referência */
int InternetFindNextFileA(int h, WIN32_FIND_DATA *dados)
{
    if (h <= 0 || h >= MAXH || handles[h].tipo != BUSCA || !dados) return 0;
    Handle *b = &handles[h];
    if (b->atual + 1 >= b->total) return 0;
    b->atual++;
    preenche(b, dados);
    return 1;
}

short InternetCloseHandle(int h)
{
    if (h <= 0 || h >= MAXH || handles[h].tipo == LIVRE) return 0;
    Handle *x = &handles[h];
    if (x->tipo == SESSAO) { comando(x->sock, NULL, 0, "QUIT", NULL); close(x->sock); }
    if (x->tipo == BUSCA) {
        for (int i = 0; i < x->total; i++) free(x->nomes[i]);
        free(x->nomes); free(x->tamanhos);
    }
    x->tipo = LIVRE;
    return 1;
}
