/* Stand-in for DarumaFrameWorkDual.dll, the Daruma non-fiscal (receipt) printer driver: a ready
   printer that appends the text it is sent, Daruma tags and all, to DarumaDual_<port>.txt in the
   working folder (run/), one file per port given to regPortaComunicacao. Returns 1 (OK). */
#include <stdio.h>
#include <string.h>

static char porta[256] = "COM1";

int regPortaComunicacao_DUAL_DarumaFramework(const char *nome)
{
    if (!nome || !*nome) return -99;
    snprintf(porta, sizeof porta, "%s", nome);
    return 1;
}

int iImprimirTexto_DUAL_DarumaFramework(const char *texto, int tamanho)
{
    char arquivo[300] = "DarumaDual_";
    size_t n = strlen(arquivo);
    for (const char *c = porta; *c && n < sizeof arquivo - 5; c++)
        arquivo[n++] = (*c == '/' || *c == '\\' || *c == ':') ? '_' : *c;
    strcpy(arquivo + n, ".txt");
    FILE *f = fopen(arquivo, "ab");
    if (!f) return 0;
    int len = texto ? (int)strlen(texto) : 0;
    fwrite(texto, 1, tamanho > 0 && tamanho < len ? tamanho : len, f);
    fputc('\n', f);
    fclose(f);
    return 1;
}
