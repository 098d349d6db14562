/* Stand-in for Daruma32.dll and DarumaFrameWork.dll, the Daruma fiscal printer (ECF) drivers, with
   the functions 020 (DarumaFW) calls. The framework keeps its parameters in DarumaFrameWork.xml
   and the ECF's registry values in Daruma32.reg (one Key=Value a line), both in the working
   folder (run/), which is also where the program looks for the XML: Mono leaves the Windows
   system folder's name empty. The framework writes its XML with its defaults on its first call
   when the file is missing, as the driver does on loading; index 78 of rRetornarInformacao is the
   ECF's serial, which the XML holds. Returns 1 (OK), 0 on a failure or an index it does not keep. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define XML "DarumaFrameWork.xml"
#define REGISTRO "Daruma32.reg"

static int carrega_xml(char *texto, size_t tamanho)
{
    FILE *f = fopen(XML, "r");
    if (!f) {
        if (!(f = fopen(XML, "w"))) return 0;
        fputs("<?xml version=\"1.0\" encoding=\"utf-8\"?>\n<DARUMAFRAMEWORK>\n  <ECF>\n"
              "    <ControleAutomatico>0</ControleAutomatico>\n    <TipoRegistro>1</TipoRegistro>\n"
              "    <NumeroSerie>DR0111BR000000000001</NumeroSerie>\n  </ECF>\n</DARUMAFRAMEWORK>\n", f);
        fclose(f);
        if (!(f = fopen(XML, "r"))) return 0;
    }
    size_t n = fread(texto, 1, tamanho - 1, f);
    texto[n] = 0;
    fclose(f);
    return 1;
}

/* the answer, left-aligned within the caller's buffer (which holds as many spaces as it may take) */
int rRetornarInformacao_ECF_Daruma(const char *indice, char *info)
{
    char texto[8192];
    if (!carrega_xml(texto, sizeof texto) || !indice || atoi(indice) != 78 || !info) return 0;
    char *inicio = strstr(texto, "<NumeroSerie>"), *fim;
    if (!inicio || !(fim = strstr(inicio += strlen("<NumeroSerie>"), "</NumeroSerie>"))) return 0;
    size_t n = strlen(info), v = (size_t)(fim - inicio);
    memcpy(info, inicio, v < n ? v : n);
    return 1;
}

/* the key's line replaced, or added at the end */
int Daruma_Registry_AlteraRegistry(const char *chave, const char *valor)
{
    if (!chave || !*chave) return 0;
    char linha[1024], *resto = NULL;
    size_t tamanho = 0, k = strlen(chave);
    FILE *r = open_memstream(&resto, &tamanho), *f = fopen(REGISTRO, "r");
    if (!r) return 0;
    while (f && fgets(linha, sizeof linha, f))
        if (!(strncmp(linha, chave, k) == 0 && linha[k] == '=')) fputs(linha, r);
    if (f) fclose(f);
    fprintf(r, "%s=%s\n", chave, valor ? valor : "");
    fclose(r);
    int ok = (f = fopen(REGISTRO, "w")) != NULL;
    if (ok) { fputs(resto, f); fclose(f); }
    free(resto);
    return ok;
}

int Daruma_Registry_ControlePorta(const char *flag) { return Daruma_Registry_AlteraRegistry("ControlePorta", flag); }
int Daruma_Registry_AplMensagem1(const char *texto) { return Daruma_Registry_AlteraRegistry("AplMensagem1", texto); }
int Daruma_Registry_AplMensagem2(const char *texto) { return Daruma_Registry_AlteraRegistry("AplMensagem2", texto); }
