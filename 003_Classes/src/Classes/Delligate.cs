/*
 * Declares two plain data holders, not derived from EventArgs, that carry long values: one a file
 * size, the other a maximum and a progress count.
 */
using System.Windows.Forms;
using AtualizaCardapio;

namespace Classes
{
    #region EventArgsBackup

    /// <summary>
    /// Holds one long file size behind a plain get/set property.
    /// </summary>
    public class EventsArgsBackup
    {
        private long _fileSize;

        public long fileSize
        {
            get { return _fileSize; }
            set { _fileSize = value; }
        }
    }


    #endregion

    #region EventArgsProgressChanged
    /// <summary>
    /// Holds a maximum and a current progress value; nothing here keeps progress within zero and
    /// maximum.
    /// </summary>
    public class EventArgsProgressChanged
        {
                private long _maximum;
		        private long _progress;

		        public long maximum
		        {
			        get { return _maximum; }
			        set { _maximum = value; }
		        }

		        public long progress
		        {
			        get { return _progress; }
			        set { _progress = value; }
		        }

		}
    #endregion 
}
