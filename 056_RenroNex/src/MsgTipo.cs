namespace RenroNex
{
    /// <summary>
    /// The message box kinds the program's MontaMsgBox takes as its Botao number
    /// (1 information, 2 exclamation, 3 critical, 4 Yes/No question).
    /// </summary>
    public enum MsgTipo
    {
        Information = 1,
        Exclamation = 2,
        Exclamacao = 2,
        Atencao = 2,
        Critico = 3,
        Erro = 3,
        PerguntaSimNao = 4
    }
}
