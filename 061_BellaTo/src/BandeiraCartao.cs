/*
 * Holds one card-brand entry and formats it for display. ToString chooses which code and name pair
 * to show from the value of Tef.
 */
namespace BellaTo
{
    public class BandeiraCartao
    {
        public string CodigoBandeira { get; set; }

        public short Tipo { get; set; }

        public string Descricao { get; set; }

        public short Tef { get; set; }

        /// <summary>
        /// CODIGO_AUTRZ do XML CTF_ADMIN_OUT.xml
        /// </summary>
        public string COD_AUTRZ { get; set; }

        /// <summary>
        /// NOME_AUTRZ do XML CTF_ADMIN_OUT.xml
        /// </summary>
        public string NOME_AUTRZ { get; set; }

        /// <summary>
        /// When Tef is 1 the text uses CodigoBandeira and Descricao; any other Tef value, 0
        /// included, uses COD_AUTRZ and NOME_AUTRZ instead. Tipo 1 prints "Débito" and every other
        /// Tipo prints "Crédito", so Tipo 2 gives "Crédito".
        /// </summary>
        public override string ToString()
        {
            if (Tef == 1)
            {//SiTEF
                return string.Format("Codigo: {0}, Tipo: {1}, Descricao: {2}, Tef: {3}",
                CodigoBandeira,
                Tipo == 1 ? "Débito" : "Crédito",
                Descricao,
                Tef == 1 ? "Sitef" : "Autar");
            }
            else
            {//Auttar
                return string.Format("Codigo: {0}, Tipo: {1}, Descricao: {2}, Tef: {3}",
                COD_AUTRZ,
                Tipo == 1 ? "Débito" : "Crédito",
                NOME_AUTRZ,
                Tef == 1 ? "Sitef" : "Autar");
            }
        }
    }
}
