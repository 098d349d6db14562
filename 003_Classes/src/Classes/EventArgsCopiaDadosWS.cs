/*
 * Holds one status string behind a property with no validation.
 */
namespace Classes
{
    public class EventArgsCopiaDadosWS
    {
        private string _status;

        public string status
        {
            get { return _status; }
            set { _status = value; }
        }
    }
}
