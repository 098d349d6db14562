using System;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Links an item's external code to the control code it was saved under.
    /// </summary>
    public class VinculoCodigoExternoDTO
    {
        public String CodigoExterno { get; set; }

        public String CodigoControle { get; set; }
    }
}
