/*
 * Implicit values 0 to 5, with the model code held only in Description, so Modelo55 casts to 4,
 * not 55.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum ModeloNotaFiscalEletronicaEnum
    {
        [Description("01")]
        Modelo01,
        [Description("02")]
        Modelo02,
        [Description("2D")]
        Modelo2D,
        [Description("04")]
        Modelo04,
        [Description("55")]
        Modelo55,
        [Description("65")]
        Modelo65
    }
}
