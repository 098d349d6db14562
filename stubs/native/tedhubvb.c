/* Stand-in for Tedhubvb.dll, the driver of the Colleter hub of wired order terminals on a serial
   port (073_TerminaisNovos). No hub here: its queue of key presses is the file Tedhubvb.txt in
   the working folder (run/), one a line, taken in order (a line read is removed):

       terminal funcao [texto]

   funcao is the key the terminal sent: 0 or 1 Enter, 2 the terminal's start (as texto BOOT),
   3 F1, 4 F2, 5 F3; texto is what was typed before it. What the program sends the terminals
   (display prompts, beeps, password mode) is written to Tedhubvb.log in the working folder. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define FILA "Tedhubvb.txt"
#define LOG "Tedhubvb.log"

static short porta, canais;

static void registra(const char *texto, int terminal)
{
    FILE *f = fopen(LOG, "a");
    if (!f) return;
    fprintf(f, "T%d <- %s\n", terminal, texto);
    fclose(f);
}

short configporta(short n) { porta = n; return 1; }
short setncan(short n) { canais = n; return 1; }
short treset(short n) { return 1; }
short closecom(short m) { FILE *f = fopen(LOG, "a"); if (f) { fprintf(f, "hub COM%d fechado\n", m); fclose(f); } return 1; }
short envbeep(short conj, short can, short n) { char b[32]; snprintf(b, sizeof b, "[%d bips]", n); registra(b, can); return 1; }
short envasenha(short conj, short can) { registra("[digitacao oculta]", can); return 1; }
short envdsenha(short conj, short can) { registra("[digitacao visivel]", can); return 1; }

/* a prompt on the terminal's display: its text (lines split by CR) and the input it asks for */
short tenvioinput(short hub, short terminal, short limpa, short linha, short coluna, const char *texto,
                  short tipoinput, short tamanho, const char *teclas, short funcaoserial, short chave, short torre)
{
    char b[600];
    snprintf(b, sizeof b, "%s [entrada %d, %d digitos, teclas %s]", texto ? texto : "", tipoinput, tamanho, teclas ? teclas : "");
    for (char *p = b; *p; p++) if (*p == '\r') *p = '|';
    registra(b, terminal);
    return 1;
}

/* the next key of the queue: 1 when one was read (terminal, key and text given back), 0 when
   the queue is empty */
short tleitura(short conj, short *mcan, short *funcao, char *mstr)
{
    FILE *f = fopen(FILA, "r");
    if (!f) return 0;
    char *resto = NULL, linha[600], pedido[600] = "";
    size_t tamanho = 0;
    FILE *r = open_memstream(&resto, &tamanho);
    while (fgets(linha, sizeof linha, f)) {
        char *s = linha + strspn(linha, " \t");
        if (!pedido[0] && *s && *s != '\n' && *s != '\r' && *s != '#') strcpy(pedido, s);
        else fputs(linha, r);
    }
    fclose(f);
    fclose(r);
    if (pedido[0]) { f = fopen(FILA, "w"); if (f) { fwrite(resto, 1, tamanho, f); fclose(f); } }
    free(resto);
    if (!pedido[0]) return 0;
    pedido[strcspn(pedido, "\r\n")] = 0;
    char *texto = NULL;
    long t = strtol(pedido, &texto, 10);
    long k = strtol(texto, &texto, 10);
    texto += strspn(texto, " \t");
    *mcan = (short)t;
    *funcao = (short)k;
    /* the program's buffer is 255 spaces: the text, then spaces */
    if (mstr) {
        size_t n = strlen(mstr), m = strlen(texto);
        if (m > n) m = n;
        memcpy(mstr, texto, m);
    }
    FILE *l = fopen(LOG, "a");
    if (l) { fprintf(l, "T%ld -> tecla %ld [%s]\n", t, k, texto); fclose(l); }
    return 1;
}
