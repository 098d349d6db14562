/*
 * Checks a pipe-delimited SAT reply and either returns its fields or throws a SatException whose
 * code and text come from the reply or from the database tables. Every reply is first appended to
 * a size-capped log file. Replies containing ERRO are classified by field count and the tamanho
 * argument. Other replies are checked for the reseed trigger and then against the return table.
 * Codes -1 to -8 are produced here rather than read from the reply, one number per case or failing
 * step.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.IO;
using ElroTor.Exceptions;
using RenroNex.Helpers;
using RenroNex.Extensions;

namespace ElroTor.Helper
{
    public class SatExceptionHelper
    {
        /// <summary>
        /// Logging runs before parsing, so a log failure surfaces as code -8 and the reply is never
        /// examined. A reply that passes every check is split again and returned as a new array.
        /// </summary>
        public static string[] ValidarRetorno(string valorRetorno, int tamanho)
        {
            GravarLog(valorRetorno);

            string[] retornoSpliltado = valorRetorno.Split('|');

            // The ERRO check ignores case. A single field makes the whole reply the message, while
            // ERRO|x has two fields and throws -2 with message x.
            if (valorRetorno.ToUpper().Contains("ERRO"))
            {
                if (retornoSpliltado.Length == 1)
                    throw new SatException("-1", valorRetorno, "");

                if (retornoSpliltado.Length == 2)
                    throw new SatException("-2", retornoSpliltado[1], "");

                if (retornoSpliltado.Length == 3)
                    throw new SatException("-3", retornoSpliltado[1], "");

                // With more than three fields and tamanho 6, field 1 and then field 2 are looked
                // up in the error table, and the first match wins. If neither matches, nothing is
                // thrown and the fields are returned.
                if (retornoSpliltado.Length > 3 && tamanho == 6)
                {

                    string _codigoRetornoComErro = retornoSpliltado[1];
                    string _codigoRetornoRespostaErro = retornoSpliltado[2];
                    string _mensagemErro = retornoSpliltado[3];

                    var _retornoSat = new DataTable();

                    try
                    {
                        _retornoSat = new DatabaseHelper().GetErrosSefazSAT();
                    }
                    catch (Exception ex)
                    {
                        throw new SatException("-4", "Não foi possível verificar retorno do SAT!", ex.Message);
                    }

                    // Single quotes are doubled so that a code containing a quote stays a literal
                    // inside the DataTable filter expression.
                    DataRow[] _returnList = _retornoSat.Select("CodigoRetorno = '" + _codigoRetornoComErro.Replace("'", "''") + "'");

                    if (_returnList.Length > 0)
                    {
                        _mensagemErro = _returnList[0]["Mensagem"].ToString();
                        throw new SatException(_codigoRetornoComErro, _mensagemErro, "");
                    }

                    _returnList = _retornoSat.Select("CodigoRetorno = '" + _codigoRetornoRespostaErro.Replace("'", "''") + "'");

                    if (_returnList.Length > 0)
                    {
                        _mensagemErro = _returnList[0]["Mensagem"].ToString();
                        _codigoRetornoComErro = _codigoRetornoRespostaErro;

                        throw new SatException(_codigoRetornoComErro, _mensagemErro, "");
                    }

                }
                else
                {
                    // Reached with more than three fields and a tamanho other than 6. Field 1 is
                    // looked up in the return table; failing that, tamanho 5 throws with fields 1
                    // and 2, and any other tamanho returns the fields.
                    string _codigoRetorno = retornoSpliltado[0];
                    string _retornoSefaz = retornoSpliltado[1];
                    string _mensagemErro = retornoSpliltado[2];
                    string _observacao = "";

                    var _retornoSat = new DataTable();

                    try
                    {
                        _retornoSat = new DatabaseHelper().GetRetornosSefazSAT(_retornoSefaz);
                    }
                    catch (Exception ex)
                    {
                        throw new SatException("-5", "Não foi possível verificar retorno do SAT!", ex.Message);
                    }

                    if (_retornoSat.Rows.Count > 0)
                    {
                        _mensagemErro = _retornoSat.Rows[0]["Mensagem"].ToString();
                        _observacao = _retornoSat.Rows[0]["Observacao"].ToString();
                        throw new SatException(_retornoSefaz, _mensagemErro, _observacao);
                    }

                    if (retornoSpliltado.Length > 3 && tamanho == 5)
                        throw new SatException(retornoSpliltado[1], retornoSpliltado[2], "");
                }
            }
            else
            {
                string _retornoSefaz = "";
                string _mensagemErro = "";
                string _observacao = "";
                var _retornoSat = new DataTable();
                // A reply without ERRO must have at least three fields, because indexes 1 and 2
                // are read directly.
                _retornoSefaz = retornoSpliltado[1];
                _mensagemErro = retornoSpliltado[2];

                var dbHelper = new DatabaseHelper();

                // For 19999 the session identity is reseeded first, and the exception then asks
                // the user to redo the operation. A reseed failure becomes -6 instead.
                if (_retornoSefaz == "19999")
                {
                    try
                    {
                        dbHelper.SetNumeroSessao();
                    }
                    catch (Exception ex)
                    {
                        throw new SatException("-6", "Não foi possível verificar retorno do SAT!", ex.Message);
                    }

                    _observacao = "Refaça a operação!";
                    throw new SatException(_retornoSefaz, _mensagemErro, _observacao);
                }

                try
                {
                    _retornoSat = dbHelper.GetRetornosSefazSAT(retornoSpliltado[1]);
                }
                catch (Exception ex)
                {
                    throw new SatException("-7", "Não foi possível verificar retorno do SAT!", ex.Message);
                }

                if (_retornoSat.Rows.Count > 0)
                {
                    _mensagemErro = _retornoSat.Rows[0]["Mensagem"].ToString();
                    _observacao = _retornoSat.Rows[0]["Observacao"].ToString();
                    throw new SatException(_retornoSefaz, _mensagemErro, _observacao);
                }
            }

            return valorRetorno.Split('|');
        }

        private static void GravarLog(string mensagemRetorno)
        {
            try
            {
                string vPath = @"C:\Ms\Misterchefnet\SAT\LogOperacao\";

                if (!Directory.Exists(vPath))
                {
                    Directory.CreateDirectory(vPath);
                }

                string _nomeArquivo = "LogErroSat.log";
                string _path = Path.Combine(vPath, _nomeArquivo);

                // Frame 0 is this method and frame 1 is ValidarRetorno, so frame 3 is the caller
                // of ValidarRetorno's caller.
                var _strackTrace = new StackTrace();
                var _method = _strackTrace.GetFrames();

                string _mensagem = string.Format(
                    "Data/Hora: {0} - Método: {1} - \nRetorno SAT: {2}",
                     DateTime.Now, _method[3].GetMethod(), mensagemRetorno
                );

                FileInfo fInfo = new FileInfo(_path);

                // The log is deleted once it reaches TamanhoLogMb megabytes, default 5, i.e. 5 ×
                // 1048576 = 5,242,880 bytes. The current entry then starts a new file.
                if (fInfo.Exists)
                {
                    string _pathIni = "c:\\ms\\misterchefnet\\misterchefnet.ini";

                    string tamanhoArquivoLog = IniHelper.LerValorIni("Geral", "TamanhoLogMb", "5", _pathIni);

                    int tamanhoMaximo = 1048576 * tamanhoArquivoLog.ToInt();

                    if (fInfo.Length >= tamanhoMaximo)
                        fInfo.Delete();
                }

                _strackTrace = null;
                _method = null;

                File.AppendAllLines(_path, new string[] { _mensagem });
            }
            catch (Exception ex)
            {
                // Any failure while logging, including directory creation or file access, is
                // rethrown as code -8 with the original message as its observation.
                throw new SatException("-8", "Não foi possível verificar retorno do SAT!", ex.Message);
            }
        }
    }
}
