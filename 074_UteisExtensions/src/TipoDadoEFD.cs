namespace UteisExtensions
{
    /// <summary>
    /// Field kinds understood by SetPadraoSped; a kind with no case there produces an empty field.
    /// </summary>
    public enum TipoDadoEFD
    {
        Caracter,
        Numerico,
        Booleano,
        Data,
        // the names the SPED record classes (043) give the same kinds
        Texto = Caracter, STRING_OBRIG = Caracter, NUMERICO = Numerico
    }
}
