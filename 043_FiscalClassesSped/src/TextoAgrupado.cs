/*
 * Pairs an output line with its block or register label; ToString returns only the line text.
 */
namespace Fiscal.ClassesSped
{
    public class TextoAgrupado
    {
        public string BlocoRegistro { get; set; }

        public string TextoLinha { get; set; }

        public override string ToString()
        {
            return TextoLinha;
        }

    }
}
