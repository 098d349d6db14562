namespace EmissorEletronico.Common
{
    /// <summary>
    /// Documento (NF ou cupom fiscal) referenciado pela nota.
    /// </summary>
    public interface IDocumentoReferenciadoDTO
    {
    }
}
