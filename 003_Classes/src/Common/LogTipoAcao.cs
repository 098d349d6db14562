/*
 * Holds one action record: its TipoAcao, store code, operator and update time, with no behaviour.
 */
using System;
using Classes;

namespace Common
{
    public class LogTipoAcao
    {
        public Enumeradores.TipoAcao TipoAcao { get; set; }
        public int CodigoLoja { get; set; }
        public String Operador { get; set; }
        public DateTime DataAtualizacao { get; set; }
    }
}
