/*
 * Mutable record of an integer code, a description string and an integer ordem, each exposed by a
 * plain property; unset values read as zero or null.
 */
using System;

namespace ComandaEletronica.DTO
{
    public class SubGrupoDTO
    {
        private int codigo;
        private String descricao;
        private int ordem;
        public int Codigo
        {
            get { return codigo; }
            set { codigo = value; }
        }

        public string Descricao
        {
            get { return descricao; }
            set { descricao = value; }
        }

        public int Ordem
        {
            get { return ordem; }
            set { ordem = value; }
        }
    }
}
