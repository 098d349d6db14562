/*
 * Mutable pair of an integer code and a name string; the name is null and the code zero until
 * assigned.
 */
using System;

namespace ComandaEletronica.DTO
{
    public class SetorDTO
    {
        private int codigoSetor;
        private String setor;
        public int CodigoSetor
        {
            get { return codigoSetor; }
            set { codigoSetor = value; }
        }

        public string Setor
        {
            get { return setor; }
            set { setor = value; }
        }

    }
}
