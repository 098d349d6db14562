/*
 * Names a mini-printer model; its one member is fixed at 7.
 */
namespace ElroTor.Enumerator
{
    public enum ModeloMiniImpressora
    {
        BematechMP4200TH = 7
    }
}
