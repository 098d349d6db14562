/*
 * Wraps a single string value, CartaoPrePost, which stays null until it is assigned.
 */
namespace ComandaEletronica.DTO
{
    public class CartaoPrePagoDTO
    {
        private string _CartaoPrePost;
    
        public string CartaoPrePost
        {
            get { return _CartaoPrePost; }
            set { _CartaoPrePost = value; }
        }
    }
}
