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
        Data
    }
}
