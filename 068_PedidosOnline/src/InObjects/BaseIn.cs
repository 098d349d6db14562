/*
 * Empty base class shared by most of the request input types.
 */
namespace PedidosOnline.InObjects
{
    public class BaseIn
    {
    }
}
