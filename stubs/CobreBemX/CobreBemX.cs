// Stands in for CobreBemX (commercial COM component for bank slips and their remittance files,
// class ContaCorrente). Its work runs only under the vendor's licence file for the bank account
// (ArquivoLicenca), which cannot be had here: printing and writing the remittance file refuse, as
// the component does without a valid licence.
using System;
using System.Collections.ObjectModel;
using System.Runtime.InteropServices;

namespace CobreBemX
{
    public class PadroesBoletoImpresso
    {
        public string CaminhoImagensCodigoBarras { get; set; }
        public string ArquivoLogotipo { get; set; }
        public int MargemSuperior { get; set; }
    }

    public class PadroesBoleto
    {
        public PadroesBoletoImpresso PadroesBoletoImpresso { get; } = new PadroesBoletoImpresso();
        public string Demonstrativo { get; set; }
        public string InstrucoesCaixa { get; set; }
    }

    public class DocumentoCobranca
    {
        public string NumeroDocumento { get; set; }
        public string NomeSacado { get; set; }
        public string CPFSacado { get; set; }
        public string EnderecoSacado { get; set; }
        public string BairroSacado { get; set; }
        public string CidadeSacado { get; set; }
        public string EstadoSacado { get; set; }
        public string CepSacado { get; set; }
        public string DataDocumento { get; set; }
        public string DataVencimento { get; set; }
        public string ValorDocumento { get; set; }
        public PadroesBoleto PadroesBoleto { get; } = new PadroesBoleto();
    }

    public class DocumentosCobranca : Collection<DocumentoCobranca>
    {
        public DocumentoCobranca Add() { var d = new DocumentoCobranca(); base.Add(d); return d; }
    }

    public class ArquivoRemessa
    {
        public string Diretorio { get; set; }
        public string Arquivo { get; set; }
        public string Layout { get; set; }
    }

    [ProgId("CobreBemX.ContaCorrente"), Guid("6552876E-0C0F-4A1D-885B-4388E37E188D")]
    public class ContaCorrente
    {
        public string ArquivoLicenca { get; set; }
        public string CodigoAgencia { get; set; }
        public string NumeroContaCorrente { get; set; }
        public string CodigoCedente { get; set; }
        public string InicioNossoNumero { get; set; }
        public string FimNossoNumero { get; set; }
        public string ProximoNossoNumero { get; set; }
        public PadroesBoleto PadroesBoleto { get; } = new PadroesBoleto();
        public DocumentosCobranca DocumentosCobranca { get; } = new DocumentosCobranca();
        public ArquivoRemessa ArquivoRemessa { get; } = new ArquivoRemessa();

        public void ImprimeBoletos() { Recusa(); }
        public void ImprimeBoletosSemPreview() { Recusa(); }
        public void GravaArquivoRemessa() { Recusa(); }

        private void Recusa()
        {
            throw new COMException("Licença do CobreBemX inválida: " + ArquivoLicenca);
        }
    }
}
