/*
 * Static helpers: GetTextoTef pulls the quoted texts for one code out of a multi-line block. The
 * two logging methods pass an exception or a text on to an external logging class, creating a new
 * helper instance on each error call.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;

namespace UteisExtensions
{
    public static class Uteis
    {
        public static List<String> GetTextoTef(String codTexto, String textoTef)
        {
            List<String> linhas = new List<String>();
            var codTextos = Regex.Split(textoTef, Environment.NewLine);
            string[] cod491 = codTextos.Where(t => t.StartsWith(codTexto)).ToArray();

            foreach (String linha in cod491)
            {
                var primeiroIndex = linha.IndexOf("\"");
                if (primeiroIndex < 0)
                    continue;

                linhas.Add(linha.Substring(primeiroIndex).Replace("\"", ""));
            }

            return linhas;
        }
        public static void GravarLogErro(this Exception ex, Object objeto, String texto, Boolean mostraMensagem = false)
        {
            ClassesMisterChefNet.ClasseFuncoesGerais classeFuncoesGerais = new ClassesMisterChefNet.ClasseFuncoesGerais();

            classeFuncoesGerais.cErro.GravaLogErro(ex, objeto, texto, mostraMensagem);

            classeFuncoesGerais = null;
        }

        public static void GravarLogSQL(String texto, Boolean gravaHora, Boolean quebraLinha)
        {
            ClassesMisterChefNet.ClasseFuncoesGerais.GravaLog(texto, gravaHora, quebraLinha);
        }
    }
}
