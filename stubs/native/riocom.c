/* Stand-in for RioCom.dll, the driver of the X64 radio (RF) hub that serves the waiters' handheld
   terminals (028_X64). No radio here: the hub's queue of terminal requests is the file RioCom.txt
   in the working folder (run/), one request a line, taken in order (a line read is removed):

       funcao terminal mesa [auxdata] [codigo:quantidade ...]

   funcao is the terminal's function key as the program reads it (80 order or, with items
   <waiter>:<password> 9998:<sector>, the waiter's sign-in; 65 cancel, 83 bill check, 67 bill,
   84 transfer to table auxdata, 71 card balance); auxdata is the people count of a bill or the
   destination table of a transfer. The hub numbers the messages in the order it reads them.
   Items travel as the radio sends them, four bytes each, least significant first, in the
   program's string buffers: Windows hands such a buffer to the program as ANSI text (code page
   1252, whose characters VB's Asc turns back into the bytes), Mono as UTF-8, so each byte is
   written here as the UTF-8 of its code-page-1252 character (and read back the same way).
   What the program sends back to the terminals (display lines, lists, menus and the product
   tree) is written to RioCom.log in the working folder. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define FILA "RioCom.txt"
#define LOG "RioCom.log"

static int porta, primeiro, ultimo, licenca, velocidade = 9600, mensagem;

static void registra(const char *fmt, const char *a, int n1, int n2)
{
    FILE *f = fopen(LOG, "a");
    if (!f) return;
    fprintf(f, fmt, a ? a : "", n1, n2);
    fputc('\n', f);
    fclose(f);
}

/* code page 1252's characters for the bytes 0x80 to 0x9F; 0xA0 to 0xFF are the same code point */
static const unsigned short cp1252[32] = {
    0x20AC, 0x81, 0x201A, 0x192, 0x201E, 0x2026, 0x2020, 0x2021, 0x2C6, 0x2030, 0x160, 0x2039, 0x152, 0x8D, 0x17D, 0x8F,
    0x90, 0x2018, 0x2019, 0x201C, 0x201D, 0x2022, 0x2013, 0x2014, 0x2DC, 0x2122, 0x161, 0x203A, 0x153, 0x9D, 0x17E, 0x178};

/* one byte as the UTF-8 of its ANSI character; the number of bytes written (0 when it does not fit) */
static int ansi(unsigned char *destino, const unsigned char *fim, unsigned char b)
{
    unsigned int c = b < 0x80 ? b : b < 0xA0 ? cp1252[b - 0x80] : b;
    int n = c < 0x80 ? 1 : c < 0x800 ? 2 : 3;
    if (destino + n > fim) return 0;
    if (n == 1) destino[0] = (unsigned char)c;
    else if (n == 2) { destino[0] = 0xC0 | (c >> 6); destino[1] = 0x80 | (c & 0x3F); }
    else { destino[0] = 0xE0 | (c >> 12); destino[1] = 0x80 | ((c >> 6) & 0x3F); destino[2] = 0x80 | (c & 0x3F); }
    return n;
}

/* a number as four ANSI characters, least significant byte first; 0 when it does not fit */
static int bytes4(unsigned char **destino, const unsigned char *fim, long valor)
{
    unsigned char *p = *destino;
    for (int i = 0; i < 4; i++) {
        int n = ansi(p, fim, (unsigned char)((valor >> (8 * i)) & 0xFF));
        if (!n) return 0;
        p += n;
    }
    *destino = p;
    return 1;
}

/* the next ANSI character of a UTF-8 string as its byte */
static long leansi(const unsigned char **s)
{
    const unsigned char *p = *s;
    unsigned int c;
    if (!*p) return 0;
    if (p[0] < 0x80) { c = p[0]; p += 1; }
    else if ((p[0] & 0xE0) == 0xC0 && p[1]) { c = ((p[0] & 0x1F) << 6) | (p[1] & 0x3F); p += 2; }
    else if (p[1] && p[2]) { c = ((p[0] & 0x0F) << 12) | ((p[1] & 0x3F) << 6) | (p[2] & 0x3F); p += 3; }
    else { c = '?'; p += 1; }
    *s = p;
    if (c >= 0x100) for (int i = 0; i < 32; i++) if (cp1252[i] == c) return 0x80 + i;
    return c & 0xFF;
}

int radio_set_baudrate(int baudrate) { velocidade = baudrate; return 0; }

int radio_init(int com_no, int first_terminal, int last_terminal, int license_no, int order)
{
    porta = com_no; primeiro = first_terminal; ultimo = last_terminal; licenca = license_no;
    FILE *f = fopen(LOG, "a");
    if (f) {
        fprintf(f, "hub COM%d %d bps, terminais %d a %d, licenca %d\n", porta, velocidade, primeiro, ultimo, licenca);
        fclose(f);
    }
    return 0;
}

int radio_close(void) { registra("hub fechado%s", NULL, 0, 0); porta = 0; return 0; }

int radio_send_message(int terminal, const char *msg) { registra("T%2$d <- %1$s", msg, terminal, 0); return 0; }

int radio_set_entry(int entry_no, const char *name) { registra("entrada %2$d: %1$s", name, entry_no, 0); return 0; }

int radio_upload_entry(int first_entry, int last_entry) { registra("envia entradas %2$d a %3$d%1$s", NULL, first_entry, last_entry); return 0; }

int radio_make_tree_cd(const char *directory_name) { registra("arvore: abre %s", directory_name, 0, 0); return 0; }

int radio_make_tree_cd_back(void) { registra("arvore: volta%s", NULL, 0, 0); return 0; }

int radio_make_tree_entry(int entry_number, const char *entry_name) { registra("arvore: item %2$d %1$s", entry_name, entry_number, 0); return 0; }

int radio_upload_tree2(const char *configuracoes, int size, int rearrange) { registra("arvore: envia (%2$d bytes de configuracao)%1$s", NULL, size, rearrange); return 0; }

/* the list of a table's items sent for the bill check: codes and quantities, four bytes each */
int radio_send_list4_total(int terminal, int pratos, int mesa, int auxdata, int lugar1, int lugar2,
                           const char *addr_plus, const char *addr_qtds, const char *st_mesa1, const char *st_mesa2, int total)
{
    FILE *f = fopen(LOG, "a");
    if (!f) return 0;
    fprintf(f, "T%d <- conta mesa %d, %d itens:", terminal, mesa, pratos);
    const unsigned char *p = (const unsigned char *)(addr_plus ? addr_plus : ""), *q = (const unsigned char *)(addr_qtds ? addr_qtds : "");
    for (int i = 0; i < pratos && *p && *q; i++) {
        long plu = 0, qtd = 0;
        for (int k = 0; k < 4; k++) { plu |= leansi(&p) << (8 * k); qtd |= leansi(&q) << (8 * k); }
        fprintf(f, " %ld:%ld", plu, qtd);
    }
    fputc('\n', f);
    fclose(f);
    return 0;
}

/* the next request of the queue; 0 when one was read, -1 when the queue is empty */
int radio_recv5(int *funcao, int *terminal, int *lic, int *msg, int *pratos, int *mesa1, int *mesa2,
                int *auxdata, int *lugar1, int *lugar2, char *addr_plus, char *addr_qtds, char *st_mesa1, char *st_mesa2)
{
    FILE *f = fopen(FILA, "r");
    if (!f) return -1;
    char *linhas = NULL, linha[2048], pedido[2048] = "";
    size_t tamanho = 0;
    FILE *resto = open_memstream(&linhas, &tamanho);
    while (fgets(linha, sizeof linha, f)) {
        char *s = linha + strspn(linha, " \t");
        if (!pedido[0] && *s && *s != '\n' && *s != '\r' && *s != '#') strcpy(pedido, s);
        else fputs(linha, resto);
    }
    fclose(f);
    fclose(resto);
    if (pedido[0]) {
        f = fopen(FILA, "w");
        if (f) { fwrite(linhas, 1, tamanho, f); fclose(f); }
    }
    free(linhas);
    if (!pedido[0]) return -1;

    long campos[3] = {0, 0, 0};
    int n = 0, itens = 0;
    /* the program's buffers are 250 characters of spaces; Mono hands over one byte fewer */
    unsigned char *pp = (unsigned char *)addr_plus, *pq = (unsigned char *)addr_qtds;
    const unsigned char *fimp = pp ? pp + strlen(addr_plus) : NULL, *fimq = pq ? pq + strlen(addr_qtds) : NULL;
    char *salva, *token = strtok_r(pedido, " \t\r\n", &salva);
    long aux = 0;
    for (; token; token = strtok_r(NULL, " \t\r\n", &salva)) {
        char *sep = strpbrk(token, ":=");
        if (sep) {
            unsigned char *vp = pp, *vq = pq;
            if (pp && pq && bytes4(&vp, fimp, atol(token)) && bytes4(&vq, fimq, atol(sep + 1))) {
                pp = vp; pq = vq;
                itens++;
            }
        } else if (n < 3) campos[n++] = atol(token);
        else if (n == 3) { aux = atol(token); n++; }
    }
    *funcao = (int)campos[0]; *terminal = (int)campos[1]; *mesa1 = (int)campos[2];
    *lic = licenca; *msg = ++mensagem; *pratos = itens; *mesa2 = 0; *auxdata = (int)aux; *lugar1 = 0; *lugar2 = 0;
    FILE *l = fopen(LOG, "a");
    if (l) { fprintf(l, "T%d -> funcao %d mesa %ld aux %ld, %d itens (mensagem %d)\n", *terminal, *funcao, campos[2], aux, itens, *msg); fclose(l); }
    return 0;
}
