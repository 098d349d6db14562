/* Stand-in for MP2032.DLL, the Bematech non-fiscal (receipt) printer driver: a ready printer that
   writes what it is sent to MP2032_<port>.txt in the working folder (run/), one file per port
   given to IniciaPorta. Text goes as sent; barcodes, QR codes, bitmaps and the cut go as a
   bracketed line naming what would be printed. Returns 1 (OK) as the driver does. */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

static FILE *porta;
static char bitmap[1024];

static int grava(const char *s, int n)
{
    if (!porta) return 0;
    fwrite(s, 1, n, porta);
    fflush(porta);
    return 1;
}

static int marca(const char *tipo, const char *valor)
{
    if (!porta) return 0;
    fprintf(porta, "\n[%s %s]\n", tipo, valor ? valor : "");
    fflush(porta);
    return 1;
}

int IniciaPorta(const char *nome)
{
    char arquivo[300] = "MP2032_";
    size_t n = strlen(arquivo);
    for (const char *c = nome; c && *c && n < sizeof arquivo - 5; c++)
        arquivo[n++] = (*c == '/' || *c == '\\' || *c == ':') ? '_' : *c;
    strcpy(arquivo + n, ".txt");
    if (porta) fclose(porta);
    porta = fopen(arquivo, "ab");
    return porta ? 1 : 0;
}

int FechaPorta(void)
{
    if (porta) fclose(porta);
    porta = NULL;
    return 1;
}

/* tamanho counts characters, as the caller's string has them; the text comes as UTF-8 (Mono's
   marshalling), so a character may take several bytes, and a NUL inside it is sent as well. */
/* A Declare's ByVal String is passed by reference, and Mono copies it back reading as many bytes
   as the text has characters: past ASCII that cuts a character and Mono throws. Once sent, the text
   is ended at its first such byte (the copy is dropped by the caller). */
static int devolve(char *texto, int ret)
{
    for (char *c = texto; c && *c; c++)
        if (*c & 0x80) { *c = 0; break; }
    return ret;
}

int ComandoTX(char *texto, int tamanho)
{
    int n = 0;
    if (!texto) return 0;
    for (int c = 0; c < tamanho || (tamanho <= 0 && texto[n]); c++)
        for (n++; (texto[n] & 0xC0) == 0x80; n++) ;
    return devolve(texto, grava(texto, n));
}

int FormataTX(char *texto, int letra, int italico, int sublinhado, int expandido, int negrito)
{
    return devolve(texto, grava(texto, texto ? (int)strlen(texto) : 0));
}

int ConfiguraModeloImpressora(int modelo) { return 1; }
int ConfiguraTaxaSerial(int taxa) { return 1; }
int HabilitaEsperaImpressao(int flag) { return 1; }
int ConfiguraCodigoBarras(int altura, int largura, int posicao, int fonte, int margem) { return 1; }

int ImprimeCodigoBarrasCODE128(const char *codigo) { return marca("CODE128", codigo); }

int ImprimeCodigoQRCODE(int correcao, int modulo, int tipo, int versao, int modo, const char *codigo)
{
    return marca("QRCODE", codigo);
}

/* The bitmap is kept as the file it was loaded from; a missing file fails as on the printer. */
int Define1NVBitmap(const char *arquivo)
{
    if (!arquivo || access(arquivo, R_OK) != 0) return 0;
    snprintf(bitmap, sizeof bitmap, "%s", arquivo);
    return 1;
}

int PrintNVBitmap(int imagem, int modo) { return bitmap[0] ? marca("BITMAP", bitmap) : 0; }

int AcionaGuilhotina(int modo) { return marca("CORTE", modo ? "total" : "parcial"); }

int Le_Status_Gaveta(void) { return 8; /* drawer closed */ }

int LeituraStatusEstendido(unsigned char *status)
{
    if (status) memset(status, 0, 5); /* no error, paper present */
    return 1;
}
