/*
 * Data holders only: Tabela groups a table's name, key and store columns, a DataTable, column
 * list, filter text and several boolean flags. listTabela is a plain list of them. Both carry
 * [Serializable] because the attribute is not inherited by subclasses.
 */
using System;
using System.Collections.Generic;
using System.Data;
using Classes;

namespace Common
{
    [Serializable()]
    public class Tabela
    {
        public String Nome { get; set; }
        public String CampoChave { get; set; }
        public Boolean FlagLoja { get; set; }
        public DataTable DataTable { get; set; }
        public String LojaSelecionada { get; set; }
        public String CondicaoUsada { get; set; }
        public ListDataBaseFields Colunas { get; set; }
        public String CampoLoja { get; set; }
        public Boolean InserirChave { get; set; }
        public Boolean AtualizarChave { get; set; }
        public Boolean DesabilitarFK { get; set; }
        public Boolean LimparAntesDeInserir { get; set; }
        public String CampoFiltroData { get; set; }
    }
    [Serializable]
    public class listTabela : List<Tabela>
    {

    }
}
