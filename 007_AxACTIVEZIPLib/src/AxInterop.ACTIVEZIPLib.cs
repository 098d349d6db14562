/*
 * Forwards each event callback of the ActiveZip event interface to an AxActiveZip wrapper. Every
 * handler copies its arguments into an event object, passes that object to the matching Raise
 * method on the parent, and then copies the event's fields back into the ref parameters. The
 * copy-back lets a listener cancel work or change values and have the caller see the change.
 */
namespace AxACTIVEZIPLib
{
    public class AxActiveZipEventMulticaster : ACTIVEZIPLib._DActiveZipEvents
    {
		/// <summary>
		/// Set only by the constructor; every callback dereferences it, so a null parent makes any
		/// event throw.
		/// </summary>
		AxActiveZip parent;
        public AxActiveZipEventMulticaster(AxActiveZip parent)
        {
            this.parent = parent;
        }


        public virtual void OverallStatus(string currentfile, int progress, ref int cancel)
        {
            _DActiveZipEvents_OverallStatusEvent e = new _DActiveZipEvents_OverallStatusEvent(currentfile, progress, cancel);
			parent.RaiseOnOverallStatus(parent, e);
            // Without this copy-back, a listener that sets cancel would have no effect on the
            // caller.
            cancel = e.cancel;
        }

        public virtual void ZipPreprocessFile(ref string filename, ref System.DateTime fileDate, ref int fileAttrib, ref string fileComment, ref int cancel)
        {
            _DActiveZipEvents_ZipPreprocessFileEvent e = new _DActiveZipEvents_ZipPreprocessFileEvent(filename, fileDate, fileAttrib, fileComment, cancel);
			parent.RaiseOnZipPreprocessFile(parent, e);
            // All four edited values flow back, so a listener can rename the file or alter its
            // date, attributes and comment before it is zipped.
            filename = e.filename;
            fileDate = e.fileDate;
            fileAttrib = e.fileAttrib;
            fileComment = e.fileComment;
            cancel = e.cancel;
        }

        public virtual void UnzipPreprocessFile(ref string filename, ref System.DateTime fileDate, ref int fileAttrib, ref int cancel)
        {
            _DActiveZipEvents_UnzipPreprocessFileEvent e = new _DActiveZipEvents_UnzipPreprocessFileEvent(filename, fileDate, fileAttrib, cancel);
            parent.RaiseOnUnzipPreprocessFile(parent, e);
            filename = e.filename;
            fileDate = e.fileDate;
            fileAttrib = e.fileAttrib;
            cancel = e.cancel;
        }

        public virtual void GetData(string filename, ref object dataToCompress, ref int endOfFile)
        {
            _DActiveZipEvents_GetDataEvent e = new _DActiveZipEvents_GetDataEvent(filename, dataToCompress, endOfFile);
			parent.RaiseOnGetData(parent, e);
            // The listener supplies both the data to compress and the end-of-file flag through the
            // event object.
            dataToCompress = e.dataToCompress;
            endOfFile = e.endOfFile;
        }

        public virtual void DataIn(string filename, int position, object uncompressedData, ref int cancel, int endOfData)
        {
            _DActiveZipEvents_DataInEvent e = new _DActiveZipEvents_DataInEvent(filename, position, uncompressedData, cancel, endOfData);
            parent.RaiseOnDataIn(parent, e);
            // Only cancel is passed by ref here; position, data and endOfData are inputs the
            // listener cannot change for the caller.
            cancel = e.cancel;
        }

        public virtual void Status(string filename, int progress, ref int cancel)
        {
            _DActiveZipEvents_StatusEvent e = new _DActiveZipEvents_StatusEvent(filename, progress, cancel);
            parent.RaiseOnStatus(parent, e);
            cancel = e.cancel;
        }
    }

}
