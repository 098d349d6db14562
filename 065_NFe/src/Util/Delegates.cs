namespace NFe.Util.Delegates
{
    /// <summary>
    /// Handlers through which the host program (TelasTalraRel events) opens its own screens.
    /// </summary>
    public delegate void AbrirTelaHandler();

    public delegate TRetorno AbrirTelaHandler<TRetorno>();

    public delegate TRetorno AbrirTelaHandler<TRetorno, TParametro>(TParametro parametro);
}
