/* Stand-in for ProjDllVB.dll, the driver of the Gradual wired order terminals (073_TerminaisNovos),
   with the display functions the host calls to write on a terminal (FuncoesGradual.EnviaDisplay,
   which also resets idle price-check terminals): no terminals here, so what each is shown goes
   to ProjDllVB.log in the working folder, one line per cursor position:

       T<terminal> (<line>,<column>) <text>

   and "T<terminal> limpo" when its display is cleared. */
#include <stdio.h>

#define LOG "ProjDllVB.log"

static void registra(const char *formato, int a, int b, int c)
{
    FILE *f = fopen(LOG, "a");
    if (!f) return;
    fprintf(f, formato, a, b, c);
    fclose(f);
}

void Dll_Clear(int terminal) { registra("\nT%d limpo", terminal & 0xFF, 0, 0); }
void Dll_PosCur(int terminal, int linha, int coluna) { registra("\nT%d (%d,%d) ", terminal & 0xFF, linha & 0xFF, coluna & 0xFF); }
/* one character at the cursor, which moves on */
void Dll_Display(int terminal, int dado) { registra("%c", dado & 0xFF, 0, 0); }
