/*
 * Plain data holder describing a SAT model: a numeric code, the model name, the DLL file name and
 * the configuration file. Each is exposed through a get/set property over a private field.
 * ToString returns the model name, so any display that uses the object's string form shows it.
 */
using System;

namespace ElroTor
{
	public class ModeloSat
    {
        //Codigo
        private int mId;

        //Modelo
        private string vModelo;

        //Nome DLL
        private string vNomeDll;

        //Arquivo de Configuração
        private string vArquivoConfig;

        public int CodigoModelo
        {
            get { return (this.mId); }
            set { this.mId = value; }
        }

        public String Modelo
        {
            get { return (this.vModelo); }
            set { this.vModelo = value; }
        }

        public String NomeDLL
        {
            get { return (this.vNomeDll); }
            set { this.vNomeDll = value; }
        }

        public String ArquivoConfig
        {
            get { return (this.vArquivoConfig); }
            set { this.vArquivoConfig = value; }
        }

        public override string ToString()
        {
            return Modelo;
        }
    }
}
