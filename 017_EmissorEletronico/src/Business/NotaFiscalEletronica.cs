/*
 * Sets up the standard invoice's header and item validators. It extends the inherited validation
 * with referenced-document checks, appending their errors to the base result.
 */
using EmissorEletronico.Common;
using RenroNex.Util;

namespace EmissorEletronico.Business
{
    public class NotaFiscalEletronica : DocumentoEletronico
    {
        #region Constructors
        public NotaFiscalEletronica()
        {
            ServiceDadosNFe = new DadosNotaFiscalEletronica();
            ServiceItemNFe = new ItemNotaFiscalEletronica();
        }
        #endregion Constructors

        public override ValidacaoNFe Validar<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
        {
            ValidacaoNFe retorno = base.Validar(nota);
            // The explicit cast throws if nota is another DTO type. A null nota casts to null and
            // skips the extra check.
            NotaFiscalEletronicaDTO nfeDTO = (NotaFiscalEletronicaDTO)nota;
            if (nfeDTO != null)
            {
                retorno.Erros.AddRange(ServiceDocumentoReferenciado.Validar(nfeDTO.DocumentosReferenciado));
            }
            
            return retorno;
        }
    }
}
