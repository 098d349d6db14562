// Stands in for MessagingToolkit.QRCode (QRCodeEncoder), which is not served here: the members
// ImagemHelper calls, handing the encoding on to the QRCoder package.
using System.Drawing;
using System.Text;
using QRCoder;

namespace MessagingToolkit.QRCode.Codec
{
    public class QRCodeEncoder
    {
        public enum ENCODE_MODE { ALPHA_NUMERIC, NUMERIC, BYTE }
        public enum ERROR_CORRECTION { L, M, Q, H }

        public Color QRCodeBackgroundColor { get; set; } = Color.White;
        public Color QRCodeForegroundColor { get; set; } = Color.Black;
        public string CharacterSet { get; set; }
        public ENCODE_MODE QRCodeEncodeMode { get; set; } = ENCODE_MODE.BYTE;
        public int QRCodeScale { get; set; } = 4;
        // 0 lets the encoder take the smallest version the text fits in
        public int QRCodeVersion { get; set; } = 7;
        public ERROR_CORRECTION QRCodeErrorCorrect { get; set; } = ERROR_CORRECTION.M;

        public Bitmap Encode(string content, Encoding encoding)
        {
            using (var gerador = new QRCodeGenerator())
            using (var dados = gerador.CreateQrCode(content, (QRCodeGenerator.ECCLevel)QRCodeErrorCorrect,
                encoding is UTF8Encoding, false, QRCodeGenerator.EciMode.Default, QRCodeVersion > 0 ? QRCodeVersion : -1))
            using (var codigo = new QRCoder.QRCode(dados))
                return codigo.GetGraphic(QRCodeScale, QRCodeForegroundColor, QRCodeBackgroundColor, true);
        }
    }
}
