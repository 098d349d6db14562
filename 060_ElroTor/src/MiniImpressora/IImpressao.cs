/*
 * Declares the print operations an implementation must supply: two image calls, text, barcode, QR
 * code and a paper cut.
 */
namespace ElroTor.MiniImpressora
{
    public interface IImpressao
    {
        void ImprimirLogo(string arquivoImagem);
        void ImprimirQrCodeImagem(string arquivoQrCode);

        void ImprimirTexto(string texto);

        void ImprimirCodigoBarras(string codigo);

        void ImprimirQRCode(string qrCode);
        void CortarPapel();
    }
}
