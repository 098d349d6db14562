' Writes a default printer configuration file, one INI-style section per print point, and leaves
' any file already at that path untouched. Control runs once through GerarSetorRFINI. It checks
' whether the path exists, creates an empty file through Util.FileIO.Grava_Arquivo_Texto, then
' makes a fixed sequence of EscreveDadoArquivoIni calls per section and closes each block with
' GravaSeparadorTxt. The shared state is the file at Arquivo, which every call receives by path,
' plus the machine name that ConsultaNomePC supplies for each section's Maquina key. Failures go
' to MontaMsgErro and MontaInsertErro instead of being thrown, so callers see only a Boolean.
Imports System.Security.Cryptography
Imports System.Web.Script.Serialization
Imports ClassesSelleRioNet.Entidades
Imports System.Web
Imports Util
Imports System.IO
Imports System.Data.SqlClient

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Writes a default printer configuration to Arquivo only when nothing exists at that path. It
    ''' returns True only when the file was absent and all seventeen sections below were written
    ''' without an exception. It returns False both when the file already exists and when any step
    ''' throws, so the result alone does not tell those two cases apart.
    ''' </summary>
    Public Function GerarSetorRFINI(ByVal Arquivo As String) As Boolean
        ' False is the default result, and it is also what the Catch path returns, because the
        ' handler never assigns GerarSetorRFINI.
        GerarSetorRFINI = False

        ' The Try also covers the existence check and the empty-file creation, so a failure at any
        ' step from there to the last separator is reported through the Catch and never reaches
        ' the caller. File.Exists returns False instead of throwing for a null, empty or malformed
        ' path. Such a value therefore passes on to Grava_Arquivo_Texto, and what that call does
        ' with it decides the outcome.
        Try
            ' An existing file is never opened or changed here, so settings edited after the first
            ' run survive every later call.
            If System.IO.File.Exists(Arquivo) = True Then
                ' The result already holds False from the first assignment, so this branch leaves
                ' it as it was. The only effect of an existing file is that nothing below runs,
                ' and none of its keys is compared with or topped up from the defaults.
                GerarSetorRFINI = False
            Else
                ' The file is created empty before any key is written, so every write below
                ' targets a path that already exists. If an exception is thrown after this point,
                ' the partly written file stays on disk. The next call then finds it present and
                ' returns False without completing it.
                Util.FileIO.Grava_Arquivo_Texto(Arquivo, "")

                'IMPRESSORA COZINHA
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Existe", "1", Arquivo)
                ' Maquina takes the current PC name from ConsultaNomePC, which is read again for
                ' each section. MaquinaAux further down is the fixed text "Servidor". Every value
                ' is written as a string, and the on/off options use "1" and "0". Auxiliar is "0"
                ' in every section, while the MaquinaAux, PortaAux and ModeloAux keys are still
                ' written.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                ' Porta is LPT1 in all seventeen sections, the same value as PortaAux. A fresh
                ' file therefore points every main and auxiliary printer at the same port name.
                ' Shipping a different default port means changing both keys in every block,
                ' thirty-four calls in all.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Porta", "LPT1", Arquivo)
                ' Modelo and ModeloAux carry MECAF 402 in every section, which gives thirty-four
                ' literal copies of the model string across the method. A change to the default
                ' model has to touch each of them, or sections in a fresh file will disagree with
                ' each other.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Modelo", "MECAF 402", Arquivo)
                ' Checar Porta always comes before Tentativas. Both keys are present in all
                ' seventeen sections, including the three shorter ones, so a fresh file has the
                ' pair under every printer section.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Checar Porta", "1", Arquivo)
                ' Tentativas is "3" in every section where Checar Porta is "1". Copy both keys
                ' together when adding a printer, so a new section keeps the same pairing.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Tentativas", "3", Arquivo)
                ' Destaque is 1 in all seventeen sections. Among the two-state keys, a fresh file
                ' starts Existe, Checar Porta (except in NFD), Destaque, Cabecalho and Expandido
                ' (where written) at 1. Corte, Auxiliar, QuebraLinha, Logotipo and Bip start at 0.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Destaque", "1", Arquivo)
                ' Corte is 0 in every section, NFD included, so no section of a fresh file starts
                ' with this option on.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Corte", "0", Arquivo)
                ' Because the three auxiliary keys after this one are always present, switching
                ' Auxiliar to 1 later in the file does not require adding any other key first.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Auxiliar", "0", Arquivo)
                ' The same MaquinaAux value goes into all seventeen blocks. A file generated on
                ' any PC therefore names one auxiliary machine everywhere, while Maquina varies
                ' with the PC that ran this method.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "MaquinaAux", "Servidor", Arquivo)
                ' PortaAux mirrors Porta. With the defaults, the auxiliary route differs from the
                ' main one only in its machine: the current PC name for the main printer versus
                ' Servidor for the auxiliary.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "PortaAux", "LPT1", Arquivo)
                ' ModeloAux follows PortaAux in every block, so the three auxiliary keys always
                ' sit together between Auxiliar and Cabecalho.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "ModeloAux", "MECAF 402", Arquivo)
                ' Cabecalho is 1 in all seventeen sections and is the last key that all of them
                ' share. The NFD block ends with it, so any key after this call in the template
                ' exists only in the longer sections.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Cabecalho", "1", Arquivo)
                ' Avanco is "8" in every section that writes it, and NFD does not write it.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Avanco", "8", Arquivo)
                ' NomePontoProducao repeats the section name without the "IMPRESSORA " prefix:
                ' COZINHA here, and COPA, COPA 2 and so on below. Keep the two in step when adding
                ' or renaming a section.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "NomePontoProducao", "COZINHA", Arquivo)
                ' Expandido is 1 in the sixteen sections that write it. NFD has no Expandido entry
                ' at all.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Expandido", "1", Arquivo)
                ' NumeroVias starts at 1 in the sixteen sections that write it. Like Tentativas
                ' and Avanco, it holds a count, not an on/off flag or a name.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "NumeroVias", "1", Arquivo)
                ' QuebraLinha is 0 wherever it is written. It is the last key of the ENTREGAS and
                ' VALETES blocks, whose separators follow straight after it.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "QuebraLinha", "0", Arquivo)
                ' Logotipo and Bip, both 0, are written only in the fourteen sections from COZINHA
                ' through CAIXA.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Logotipo", "0", Arquivo)
                ' Bip is the last key of each twenty-key block, and the separator call follows
                ' directly.
                EscreveDadoArquivoIni("IMPRESSORA COZINHA", "Bip", "0", Arquivo)
                ' One separator closes every section, including the last, so each block in the
                ' generated file ends the same way.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Existe", "1", Arquivo)
                ' COPA and the nine numbered sections after it (COPA 2 to COPA 10) differ only in
                ' the section name and NomePontoProducao. That makes ten copa sections in all.
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                ' Every call in this block repeats the section string IMPRESSORA COPA as its first
                ' argument. Each copy must match exactly, or that key is written under a different
                ' section name from the rest of the block.
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Avanco", "8", Arquivo)
                ' For this unnumbered section the value is plain COPA: the section name IMPRESSORA
                ' COPA minus its eleven-character prefix, the word IMPRESSORA plus one space.
                EscreveDadoArquivoIni("IMPRESSORA COPA", "NomePontoProducao", "COPA", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA", "Bip", "0", Arquivo)
                ' After this separator the file holds two complete sections and forty keys. A
                ' failure anywhere later leaves at least these two intact in the file.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 2
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Existe", "1", Arquivo)
                ' Numbering starts at 2 because the first copa section, written just above,
                ' carries no number.
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Avanco", "8", Arquivo)
                ' Removing the eleven-character prefix from IMPRESSORA COPA 2 gives COPA 2, with
                ' the space before the digit. The value keeps that space so it matches the section
                ' name.
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "NomePontoProducao", "COPA 2", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 2", "Bip", "0", Arquivo)
                ' Third separator: sixty keys are written so far, across COZINHA, COPA and COPA 2.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 3
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Existe", "1", Arquivo)
                ' ConsultaNomePC is called again here, the fourth time in this run. An exception
                ' from it at this point leaves three full sections in the file plus the Existe key
                ' of COPA 3, and the function returns False.
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "NomePontoProducao", "COPA 3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 3", "Bip", "0", Arquivo)
                ' Once this separator is written, the file holds four complete sections and eighty
                ' keys.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 4
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Existe", "1", Arquivo)
                ' Each block reads the PC name on its own instead of reusing one value, so a full
                ' run calls ConsultaNomePC seventeen times. If the name it returned changed
                ' between calls, sections in one file could carry different Maquina values.
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "NomePontoProducao", "COPA 4", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 4", "Bip", "0", Arquivo)
                ' After the COPA 4 separator, five sections and one hundred keys are complete.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 5
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Avanco", "8", Arquivo)
                ' The copa suffixes run from 2 to 10 with no gaps. Adding COPA 11 means a new
                ' block after COPA 10, with both the section string and this value changed to
                ' match.
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "NomePontoProducao", "COPA 5", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 5", "Bip", "0", Arquivo)
                ' Six sections and 120 keys are complete at this point.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 6
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "NomePontoProducao", "COPA 6", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 6", "Bip", "0", Arquivo)
                ' The seventh separator closes COPA 6, bringing the file to 140 keys.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 7
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "NomePontoProducao", "COPA 7", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 7", "Bip", "0", Arquivo)
                ' Eight sections and 160 keys are complete after COPA 7.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 8
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "NomePontoProducao", "COPA 8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 8", "Bip", "0", Arquivo)
                ' Nine sections and 180 keys are complete after COPA 8.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 9
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Avanco", "8", Arquivo)
                ' COPA 9 has a one-digit suffix and COPA 10 has two. Because these are plain text
                ' values, sorting them as strings puts COPA 10 right after COPA and before COPA 2,
                ' since the character 1 sorts before 2.
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "NomePontoProducao", "COPA 9", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 9", "Bip", "0", Arquivo)
                ' Ten sections and 200 keys are complete after COPA 9.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA COPA 10
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "NomePontoProducao", "COPA 10", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA COPA 10", "Bip", "0", Arquivo)
                ' This closes the last copa section. The file now holds eleven sections, COZINHA
                ' plus ten copa printers, and 220 keys.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA BAR
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Existe", "1", Arquivo)
                ' BAR, BOQUETA and CAIXA carry the same twenty keys and values as the copa
                ' sections, apart from the name.
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Avanco", "8", Arquivo)
                ' BAR has no number, so NomePontoProducao is the section name minus the IMPRESSORA
                ' prefix, as for COZINHA and COPA.
                EscreveDadoArquivoIni("IMPRESSORA BAR", "NomePontoProducao", "BAR", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BAR", "Bip", "0", Arquivo)
                ' Twelve sections and 240 keys are complete after BAR.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA BOQUETA
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "NomePontoProducao", "BOQUETA", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA BOQUETA", "Bip", "0", Arquivo)
                ' Thirteen sections and 260 keys are complete after BOQUETA.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA CAIXA
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Existe", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "NomePontoProducao", "CAIXA", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "QuebraLinha", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Logotipo", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Bip", "0", Arquivo)
                ' CAIXA is the last twenty-key section. After it the file holds fourteen sections
                ' and 280 keys, and every section written from here on is shorter.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA ENTREGAS
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Existe", "1", Arquivo)
                ' ENTREGAS writes no Logotipo or Bip key, unlike every section above it, so a
                ' fresh file has eighteen keys here instead of twenty. Anything reading those two
                ' keys for this printer finds no entry for them.
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "NomePontoProducao", "ENTREGAS", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "NumeroVias", "1", Arquivo)
                ' This block ends at QuebraLinha, so the separator comes next and no Logotipo or
                ' Bip call is made for ENTREGAS.
                EscreveDadoArquivoIni("IMPRESSORA ENTREGAS", "QuebraLinha", "0", Arquivo)
                ' ENTREGAS brings the file to fifteen sections and 298 keys, 280 plus 18.
                GravaSeparadorTxt(Arquivo)

                'IMPRESSORA VALETES
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Existe", "1", Arquivo)
                ' VALETES has the same eighteen keys as ENTREGAS and likewise omits Logotipo and
                ' Bip.
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Modelo", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Checar Porta", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Tentativas", "3", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "ModeloAux", "MECAF 402", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Cabecalho", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Avanco", "8", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "NomePontoProducao", "VALETES", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "Expandido", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "NumeroVias", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA VALETES", "QuebraLinha", "0", Arquivo)
                ' VALETES brings the file to sixteen sections and 316 keys, 298 plus 18.
                GravaSeparadorTxt(Arquivo)


                'IMPRESSORA NFD
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Existe", "1", Arquivo)
                ' NFD is the shortest section: it stops after Cabecalho. A fresh file therefore
                ' has no Avanco, NomePontoProducao, Expandido, NumeroVias, QuebraLinha, Logotipo
                ' or Bip entry under this section, twelve keys in all against twenty for the
                ' kitchen and copa printers.
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Maquina", ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Porta", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Modelo", "MECAF 402", Arquivo)
                ' NFD is the only section with Checar Porta set to "0", and the only one with
                ' Tentativas below "3".
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Checar Porta", "0", Arquivo)
                ' Tentativas is 1 here, paired with Checar Porta 0. A new section copied from NFD
                ' instead of from one of the longer blocks would inherit both values and lack the
                ' seven keys NFD leaves out.
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Tentativas", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Destaque", "1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Corte", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Auxiliar", "0", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "MaquinaAux", "Servidor", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "PortaAux", "LPT1", Arquivo)
                EscreveDadoArquivoIni("IMPRESSORA NFD", "ModeloAux", "MECAF 402", Arquivo)
                ' Cabecalho is the thirteenth and last key written for NFD: the twelve keys from
                ' Existe through ModeloAux, then this one.
                EscreveDadoArquivoIni("IMPRESSORA NFD", "Cabecalho", "1", Arquivo)
                ' The last separator brings the totals to seventeen sections and 329 key writes
                ' (14 × 20 + 2 × 18 + 13), plus 17 separator calls. Only after this call does the
                ' result become True.
                GravaSeparadorTxt(Arquivo)

                ' This is set only after the final separator, so True means every section from
                ' COZINHA through NFD was written in full.
                GerarSetorRFINI = True
            End If

        Catch ex As Exception
            ' The exception is not rethrown. Its message goes to MontaMsgErro and then to
            ' MontaInsertErro, and the function returns the False set at the start. Any sections
            ' already written stay in the file.
            MontaMsgErro(ex.Message, True)
            ' Both handlers receive only ex.Message, so the exception type and stack trace go no
            ' further. MontaInsertErro runs after MontaMsgErro. If MontaMsgErro itself throws,
            ' MontaInsertErro is skipped and that new exception leaves the function, because no
            ' handler encloses code inside a Catch block.
            MontaInsertErro(ex.Message)
        End Try


    End Function

End Class
End Namespace
