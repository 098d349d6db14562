' Builds a default terminal configuration file at a fixed path, then passes the same terminal
' count to the shortcut generator. Control runs in one straight line. A guard refuses to touch an
' existing file, the file is reset to empty, and four shared sections are written. Each loop pass
' then writes one operations section and fourteen printer sections for one terminal, and
' GerarTerminaisAtalhosINI runs last. The only shared state is the path string, passed unchanged
' to GravaArquivoTexto, EscreveDadoArquivoIni and GravaSeparadorTxt on every call. Each write
' lands in the same file as the ones before it, and any exception ends the sequence at that point.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports Util.FileIO

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


  ''' <summary>
  ''' Writes the terminal configuration file once. Terminal is the number of order terminals, and
  ''' their sections are numbered from 0 to Terminal - 1. Returns True only when every section and
  ''' the shortcut settings were written without an exception. It returns False both when the file
  ''' already exists and when any step fails, so the result alone does not tell those two cases
  ''' apart.
  ''' </summary>
  Public Function GerarTerminailIni(ByVal Terminal As Integer) As Boolean

    ' ArqMdb holds the single target path for the whole run. It is assigned only after the guard,
    ' so on the early-exit path it is never set, and that path returns before anything reads it.
    Dim ArqMdb As String
    ' False is the result on every path that does not reach the end of the Try block.
    Dim Ret As Boolean = False
    ' x is the zero-based terminal index. Its decimal text is concatenated straight into every
    ' per-terminal section name, so that text is what ends up in the file. Nothing reads x once
    ' the loop ends.
    Dim x As Integer

    ' One Try wraps the guard, the reset, every section write, the computer-name lookups and the
    ' shortcut call. A failure in any of them goes to the single Catch below and skips every later
    ' step. There is no Finally, so nothing already written is undone when a step fails.
    Try

      ' The existence check makes this a one-time step. An existing file is never overwritten, not
      ' even one left partly written by an earlier call that failed. This path must stay identical
      ' to the one assigned to ArqMdb below, or the guard would test a different file from the one
      ' being written.
      If IO.File.Exists("C:\Ms\Sellerionet\Terminais.ini") Then
        ' When the file exists, the shortcut settings are not generated either, because
        ' GerarTerminaisAtalhosINI comes after the loop and the exit skips it along with
        ' everything else.
        Ret = False
        ' Exit Try jumps to the Return with Ret still False. The Catch is not entered, so nothing
        ' is shown or logged for this case.
        Exit Try
      End If

      ' The path is an absolute literal, so the target does not depend on the working directory.
      ' Every helper call below receives this same variable, so changing the target file means
      ' changing only this line and the literal in the guard.
      ArqMdb = "C:\Ms\Sellerionet\Terminais.ini"
      ' The file is started from empty content before any key is added, so every section below
      ' comes from this call.
      GravaArquivoTexto(ArqMdb, "")

      ' The general, COLLETER, GRADUAL and Impressoras sections are written once for all
      ' terminals, before the per-terminal loop.
      Call EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Modelo", "COLLETER", ArqMdb)
      ' Venda is written as MESA in the general section, while each terminal section below gets
      ' its own Modelo of VENDA. These are separate keys in separate sections, so changing one
      ' default does not change the other.
      Call EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Venda", "MESA", ArqMdb)
      ' Terminal Inicial is the literal 0 because the loop below starts at 0. If the loop start
      ' ever moves, this value and the Terminal Final arithmetic have to move with it, or the
      ' recorded range will no longer match the sections in the file.
      Call EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Terminal Inicial", "0", ArqMdb)
      ' Terminal Final is the last terminal index, not the count. With Terminal = 4 the file
      ' records 0 to 3, which matches the loop below. With Terminal = 0 the value becomes "-1" and
      ' no per-terminal section is written at all. A negative count likewise writes no terminal
      ' sections.
      Call EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Terminal Final", CStr(Terminal - 1), ArqMdb)

      ' GravaSeparadorTxt takes only the path and no section name, so it works on the file as a
      ' whole. Four separators are written before the loop and fifteen per terminal, one after the
      ' operations section and one after each printer. With Terminal = 3 that is 4 + 45 = 49
      ' separators.
      Call GravaSeparadorTxt(ArqMdb)

      ' The section name COLLETER matches the value written to Modelo in the general section just
      ' above. Serial and CanaisHub are stored as text, so any reader has to convert them back to
      ' numbers.
      Call EscreveDadoArquivoIni("CONFIGURACOES COLLETER", "Serial", "1", ArqMdb)
      Call EscreveDadoArquivoIni("CONFIGURACOES COLLETER", "CanaisHub", "0", ArqMdb)

      Call GravaSeparadorTxt(ArqMdb)

      ' The two GRADUAL values are fixed text. They are not derived from Terminal or from anything
      ' else in this method, so every generated file gets the same pair here.
      Call EscreveDadoArquivoIni("CONFIGURACOES GRADUAL", "LPT", "378", ArqMdb)
      Call EscreveDadoArquivoIni("CONFIGURACOES GRADUAL", "Timer", "150", ArqMdb)

      Call GravaSeparadorTxt(ArqMdb)

      ' Remotas is the only key in Impressoras. It is written once for the whole file, unlike the
      ' printer sections below, which repeat for each terminal.
      Call EscreveDadoArquivoIni("Impressoras", "Remotas", "1", ArqMdb)

      Call GravaSeparadorTxt(ArqMdb)

      ' This loop makes one pass per terminal, with x running from 0 to Terminal - 1 inclusive.
      ' Each pass writes 10 operation keys and 14 printer sections of 20 keys each, which is 290
      ' keys per terminal. With Terminal = 3 that is 870 keys, on top of the 9 general keys
      ' written once above.
      For x = 0 To Terminal - 1

        ' Section names are built by plain concatenation with no padding, so terminal 10 becomes
        ' "OPERACOES TERMINAL 10". Any code that reads these keys has to build the names the same
        ' way.
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Fecha Conta", "0", ArqMdb)
        ' Each operation key goes into the section for the current x. With Terminal = 2 the file
        ' ends up with OPERACOES TERMINAL 0 and OPERACOES TERMINAL 1, each holding the same ten
        ' keys with the same values.
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Transferencia", "0", ArqMdb)
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Imprime Conferencia", "0", ArqMdb)
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Senha Atendente", 0, ArqMdb)
        ' This Modelo lives in the OPERACOES TERMINAL section, so it does not clash with the
        ' Modelo key of CONFIGURACOES GERAIS or with the Modelo key of each printer section. Only
        ' the section name keeps the three apart.
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Modelo", "VENDA", ArqMdb)
        ' Apart from the Modelo keys, Pede Atendente is the only operation key set to 1. The other
        ' flags in this section start at 0.
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Pede Atendente", "1", ArqMdb)
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Pausa Balanca", "0", ArqMdb)
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Modelo Balanca", "", ArqMdb)
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Abertura Tablita", "0", ArqMdb)
        ' Entregar Mesa Zero is the last operation key. The separator written right after it
        ' closes the operations block before the first printer section of the same terminal.
        Call EscreveDadoArquivoIni("OPERACOES TERMINAL " & x, "Entregar Mesa Zero", "0", ArqMdb)

        ' A separator follows every section, including the last one of each terminal, so each new
        ' section starts after one.
        Call GravaSeparadorTxt(ArqMdb)

        ' Every printer section carries the same 20 keys in the same order with the same defaults.
        ' Only the section name and NomePontoProducao differ from one printer to the next. Adding,
        ' removing or renaming a key here means doing the same in all 14 printer blocks.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Existe", "1", ArqMdb)
        ' Maquina receives the name of the computer running this call, so every printer section
        ' written here names that computer. The name is looked up again for each section rather
        ' than once.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        ' Porta is LPT1 in all fourteen printer sections, so every printer of every terminal
        ' starts on the same port until the file is edited.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        ' Checar Porta is 1 and Tentativas is 3 in every printer section written here. Tentativas
        ' is written as text, and nothing in this method checks it against a range.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        ' MaquinaAux is the literal "Servidor", unlike Maquina, which takes the computer name. The
        ' auxiliary keys are written even though Auxiliar is 0.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        ' PortaAux and ModeloAux copy the primary Porta and Modelo values, so the auxiliary entry
        ' starts out identical to the primary one apart from MaquinaAux.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Avanco", "8", ArqMdb)
        ' NomePontoProducao repeats the middle part of the section name, as in "COZINHA" for
        ' "IMPRESSORA COZINHA TERMINAL x". Keep the two in step when a printer is added or
        ' renamed.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "NomePontoProducao", "COZINHA", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Logotipo", "0", ArqMdb)
        ' Bip is the twentieth and last key of the COZINHA section. Every other printer block also
        ' ends on Bip, which makes a block with a missing key easy to spot when two blocks are
        ' compared.
        Call EscreveDadoArquivoIni("IMPRESSORA COZINHA TERMINAL " & x, "Bip", "0", ArqMdb)

        ' This separator closes the COZINHA section. Removing any one of these calls brings the
        ' per-terminal count below fifteen and leaves two sections written back to back.
        Call GravaSeparadorTxt(ArqMdb)

        ' COPA is the second printer section of each terminal. Each loop pass writes the printers
        ' in the order COZINHA, COPA, COPA 2 to COPA 10, BAR, BOQUETA and CAIXA, then repeats that
        ' order for the next x.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Existe", "1", ArqMdb)
        ' ConsultaNomePC is called once per printer section, which is fourteen times per terminal.
        ' With Terminal = 3 that is 42 calls. If any of them throws, the Catch takes over and the
        ' sections after that point are not written.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "NomePontoProducao", "COPA", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        ' COPA 2 through COPA 10 copy the COPA layout exactly. The first of them is "IMPRESSORA
        ' COPA" with no number, not "COPA 1", so a loop over the numbered names would miss it.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Existe", "1", ArqMdb)
        ' Names such as IMPRESSORA COPA 2 TERMINAL 0 hold two numbers. The first belongs to the
        ' printer, and the trailing one is x. Code that pulls the terminal number out of a section
        ' name therefore has to take the last number, not the first.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Avanco", "8", ArqMdb)
        ' NomePontoProducao carries the printer number after a space, as in COPA 2, exactly as it
        ' appears in the section name.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "NomePontoProducao", "COPA 2", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 2 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "NomePontoProducao", "COPA 3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 3 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Existe", "1", ArqMdb)
        ' As in every printer block, Maquina is the name of the computer that ran this method. A
        ' file generated on one machine and then copied to another still names the first machine
        ' until someone edits it.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "NomePontoProducao", "COPA 4", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 4 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "NomePontoProducao", "COPA 5", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 5 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "NomePontoProducao", "COPA 6", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 6 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "NomePontoProducao", "COPA 7", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 7 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Existe", "1", ArqMdb)
        ' Existe is 1 for COPA 8 as for every other printer. All fourteen printers of a terminal
        ' start with Existe set to 1, whatever production points a site actually has.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "NomePontoProducao", "COPA 8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 8 TERMINAL " & x, "Bip", "0", ArqMdb)


        Call GravaSeparadorTxt(ArqMdb)

        ' COPA 9 is the tenth printer section written for the terminal, counting COZINHA as the
        ' first.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "NomePontoProducao", "COPA 9", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 9 TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        ' COPA 10 is the highest-numbered COPA. With x = 10 its section becomes IMPRESSORA COPA 10
        ' TERMINAL 10, the same number twice, so only the position of each number tells printer
        ' from terminal.
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "NomePontoProducao", "COPA 10", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA COPA 10 TERMINAL " & x, "Bip", "0", ArqMdb)

        ' The numbered COPA run ends with this separator, and the three named printers follow.
        Call GravaSeparadorTxt(ArqMdb)

        ' BAR, BOQUETA and CAIXA come after the ten COPA sections and use the same 20 keys and
        ' defaults.
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Existe", "1", ArqMdb)
        ' BAR is the twelfth of the fourteen printer sections for each terminal. Its Maquina key
        ' again comes from a fresh ConsultaNomePC call rather than a value kept from an earlier
        ' section.
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "NomePontoProducao", "BAR", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BAR TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "NomePontoProducao", "BOQUETA", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA BOQUETA TERMINAL " & x, "Bip", "0", ArqMdb)

        Call GravaSeparadorTxt(ArqMdb)

        ' CAIXA is the last printer of each terminal. A new per-terminal printer has to be written
        ' inside the loop, before Next, or it would appear once in the file instead of once per
        ' terminal.
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Existe", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Maquina", Configuracoes.Config.ConsultaNomePC(), ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Porta", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Modelo", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Checar Porta", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Tentativas", "3", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Destaque", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Corte", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Auxiliar", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "MaquinaAux", "Servidor", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "PortaAux", "LPT1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "ModeloAux", "MECAF 402", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Cabecalho", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Avanco", "8", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "NomePontoProducao", "CAIXA", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Expandido", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "NumeroVias", "1", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "QuebraLinha", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Logotipo", "0", ArqMdb)
        Call EscreveDadoArquivoIni("IMPRESSORA CAIXA TERMINAL " & x, "Bip", "0", ArqMdb)

        ' This separator ends the terminal's block, so the next pass's OPERACOES TERMINAL section,
        ' or the end of the loop, comes after a separator. With Terminal = 1 the file holds one
        ' operations section and fourteen printer sections.
        Call GravaSeparadorTxt(ArqMdb)

      Next

      ' The shortcut settings are generated only after every terminal section is in place, and
      ' they get the same terminal count. If this call throws, the terminal file stays on disk
      ' fully written but Ret stays False.
      Call GerarTerminaisAtalhosINI(Terminal)

      ' Ret becomes True only here, after every write above and the shortcut call have returned
      ' without an exception.
      Ret = True

    Catch ex As Exception

      ' The error is shown and then logged, and it is not rethrown, so the caller learns of the
      ' failure only through the False result. Whatever was already written stays in the file.
      ' Because the existence check above then finds that file, a later call returns False without
      ' rebuilding it.
      Call MontaMsgErro(ex.Message, True)
      ' Only ex.Message is passed on, not the exception type or stack. The log entry therefore
      ' does not record which section or key was being written when the failure happened. The same
      ' text goes to MontaMsgErro and then to MontaInsertErro, in that order.
      Call MontaInsertErro(ex.Message)

    End Try

    ' This is the single exit point. The guard's Exit Try, a normal finish and the Catch all
    ' arrive here, and only the normal finish carries True.
    Return Ret

  End Function



End Class
End Namespace
