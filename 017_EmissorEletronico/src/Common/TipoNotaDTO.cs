/*
 * Pairs a numeric note-type code with its description, with no behavior.
 */
namespace EmissorEletronico.Common
{
    public class TipoNotaDTO : BaseDTO
    {
        public int Codigo { get; set; }
        public string Descricao { get; set; }
    }
}
