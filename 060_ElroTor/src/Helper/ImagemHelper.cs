/*
 * Renders images and saves them as BMP files: a QR code from a text, and a header that puts a logo
 * beside the trade name, company name and address. The header path wraps the address and turns the
 * text into an image through TextoParaImagem. It then draws the logo and that text image onto a
 * white 300-pixel-wide canvas before saving. The two millimetre/pixel conversions are standalone
 * integer arithmetic.
 */
using MessagingToolkit.QRCode.Codec;
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Text;

namespace ElroTor.Helper
{
    public static class ImagemHelper
    {
        /// <summary>
        /// Encodes the text as UTF-8 bytes with the lowest error-correction level and 5 pixels per
        /// module. It saves the bitmap to nomeArquivo and then disposes it.
        /// </summary>
        public static void GerarImagemQrCode(string nomeArquivo, string qrCode)
        {
            Bitmap _qrCode;
            QRCodeEncoder encoder = new QRCodeEncoder();
            encoder.QRCodeBackgroundColor = Color.White;
            encoder.QRCodeForegroundColor = Color.Black;
            encoder.CharacterSet = "UTF-8";
            encoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE;
            encoder.QRCodeScale = 5;
            encoder.QRCodeVersion = 0;
            encoder.QRCodeErrorCorrect = QRCodeEncoder.ERROR_CORRECTION.L;

            _qrCode = encoder.Encode(qrCode, Encoding.UTF8);
            _qrCode.Save(nomeArquivo, ImageFormat.Bmp);
            _qrCode.Dispose();
            encoder = null;
        }

        /// <summary>
        /// Writes nothing when logo is null. Otherwise the logo bytes must decode as an image, and
        /// endereco must not be null, since its length drives the line wrapping.
        /// </summary>
        public static void GerarImagemCabecalhoSAT(
            string nomeArquivo,
            string razaoSocial,
            string nomeFantasia,
            string endereco,
            byte[] logo
        )
        {
            if (logo != null)
            {
                using (MemoryStream ms = new MemoryStream(logo))
                {
                    int alturaTotal = 0;
                    int alturaComparada = 0;
                    int alturaQrCode = 0;
                    Image _logo = Image.FromStream(ms);
                    int indice = 60;
                    // Inserts one line break per full 60 characters, e.g. a 130-character address
                    // gets two breaks, at index 60 and then index 120.
                    int vezes = endereco.Length / indice;

                    for (int i = 1; i <= vezes; i++)
                    {
                        endereco = endereco.Insert(indice, "\n");
                        indice += 60;
                    }

                    Image _razaoSocial = TextoParaImagem(
                        nomeFantasia + "\n" +
                        razaoSocial + "\n" +
                        endereco,
                        true, 10, false
                    );
                    alturaTotal += _razaoSocial.Size.Height > _logo.Size.Height
                        ? _razaoSocial.Size.Height
                        : _razaoSocial.Size.Height;
                    // The header canvas takes the taller of the text image and the logo, e.g. a
                    // logo of 80 px and text of 62 px give 80 px.
                    alturaComparada = _razaoSocial.Size.Height > _logo.Size.Height
                        ? _razaoSocial.Size.Height
                        : _logo.Size.Height;

                    int largura = 300;
                    Image divisao = new Bitmap(largura, alturaTotal);
                    Graphics graphicDivisao = Graphics.FromImage(divisao);
                    graphicDivisao.Clear(Color.White);

                    Image _cabecalho1 = new Bitmap(largura, alturaComparada);
                    Graphics graphicCabecalho = Graphics.FromImage(_cabecalho1);
                    graphicCabecalho.Clear(Color.White);
                    // The logo goes at the top-left, and the text starts 10 px to the right of the
                    // logo's width. Anything past the 300 px canvas is cut off.
                    graphicCabecalho.DrawImage(_logo, new Point(0, 0));
                    graphicCabecalho.DrawImage(_razaoSocial, new Point(_logo.Size.Width + 10, 0));
                    graphicCabecalho.Save();

                    graphicDivisao.DrawImage(_cabecalho1, new Point(0, alturaQrCode));
                    graphicCabecalho.Dispose();
                    _logo.Dispose();
                    _razaoSocial.Dispose();

                    alturaQrCode += _cabecalho1.Size.Height;

                    // Only this header bitmap is written to nomeArquivo.
                    _cabecalho1.Save(nomeArquivo, ImageFormat.Bmp);
                }
            }
        }

        /// <summary>
        /// Draws text in Arial at the given size into a white bitmap 200 px wide. Its height is the
        /// text measured with wrapping at 200 px, so long lines wrap instead of widening the image.
        /// A throwaway 1x1 bitmap supplies the Graphics used for measuring. The caller owns the
        /// returned image and must dispose it.
        /// </summary>
        private static Image TextoParaImagem(string texto, bool negrito, int tamanhoFonte, bool textoCentralizado)
        {
            var partes = texto.ToString().Split('\n');
            var maiorTexto = partes.Where(s => s.Length == partes.Max(m => m.Length)).First();

            Font fonte = new Font("Arial", tamanhoFonte, negrito ? FontStyle.Bold : FontStyle.Regular);
            Color corTexto = System.Drawing.Color.Black;
            Color corFundo = System.Drawing.Color.White;

            Image img = new Bitmap(1, 1);
            Graphics graphics = Graphics.FromImage(img);

            SizeF tamanhoCelula = graphics.MeasureString(maiorTexto, fonte);
            int largura = tamanhoCelula.ToSize().Width;

            tamanhoCelula = graphics.MeasureString(texto, fonte, 200);
            int altura = tamanhoCelula.ToSize().Height;

            img.Dispose();
            graphics.Dispose();

            int alturaImagem = altura;
            int larguraImagem = 200;

            // The image is 200 pixels wide and as tall as the measured text.
            img = new Bitmap(larguraImagem, alturaImagem);
            graphics = Graphics.FromImage(img);
            graphics.Clear(corFundo);

            System.Drawing.Brush brush = new System.Drawing.SolidBrush(corTexto);

            StringFormat sf = new StringFormat();
            // Centered mode centers the text both horizontally and vertically in the rectangle;
            // otherwise the text starts at the top-left.
            sf.Alignment = textoCentralizado ? StringAlignment.Center : StringAlignment.Near;
            sf.LineAlignment = textoCentralizado ? StringAlignment.Center : StringAlignment.Near;

            Rectangle r = new Rectangle(0, 0, larguraImagem, alturaImagem);
            graphics.DrawString(texto, fonte, brush, r, sf);
            graphics.Save();

            brush.Dispose();
            graphics.Dispose();

            return img;
        }

        /// <summary>
        /// Integer conversion at the given dots per inch: 100 px at 203 dpi gives 2540 / 203 = 12
        /// mm after truncation.
        /// </summary>
        private static int PixelParaMilimetros(int pixels, int dpi)
        {
            return (int)(pixels * 25.4) / dpi;
        }

        /// <summary>
        /// Multiplies before dividing by 25.4 and then rounds: 10 mm at 203 dpi gives 2030 / 25.4 ≈
        /// 79.9, which rounds to 80 px.
        /// </summary>
        private static int MilimetrosParaPixel(int milimetros, int dpi)
        {
            return Convert.ToInt32(milimetros * dpi / 25.4);
        }
    }
}
