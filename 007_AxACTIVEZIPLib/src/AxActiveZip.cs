namespace AxACTIVEZIPLib
{
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// Hosts the ActiveZip control on a form. Mono's AxHost cannot make an ActiveX window, so the
    /// host is a plain control and the control's class is the one named by its ProgId
    /// ("ActiveZip.ActiveZip"); its events reach the host through AxActiveZipEventMulticaster.
    /// </summary>
    public class AxActiveZip : Control, System.ComponentModel.ISupportInitialize
    {
        private ACTIVEZIPLib.ActiveZip ocx;

        public AxActiveZip()
        {
            ocx = (ACTIVEZIPLib.ActiveZip)Activator.CreateInstance(Type.GetType("ActiveZip.ActiveZip, ActiveZip", true));
            AxActiveZipEventMulticaster eventMulticaster = new AxActiveZipEventMulticaster(this);
            ocx.Status += eventMulticaster.Status;
            ocx.DataIn += eventMulticaster.DataIn;
            ocx.GetData += eventMulticaster.GetData;
            ocx.UnzipPreprocessFile += eventMulticaster.UnzipPreprocessFile;
            ocx.ZipPreprocessFile += eventMulticaster.ZipPreprocessFile;
            ocx.OverallStatus += eventMulticaster.OverallStatus;
        }

        public ContainerControl ContainingControl { get; set; }
        public AxHost.State OcxState { get; set; }
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }

        public virtual string Password { get { return ocx.Password; } set { ocx.Password = value; } }
        public virtual string BasePath { get { return ocx.BasePath; } set { ocx.BasePath = value; } }
        public virtual bool PreservePaths { get { return ocx.PreservePaths; } set { ocx.PreservePaths = value; } }
        public virtual int OpenZip(string file) { return ocx.OpenZip(file); }
        public virtual int CreateZip(string filename, string comment) { return ocx.CreateZip(filename, comment); }
        public virtual int AddFile(string filename, string comment) { return ocx.AddFile(filename, comment); }
        public virtual int ExtractFile(string filename) { return ocx.ExtractFile(filename); }
        public virtual int Close() { return ocx.Close(); }

        public event _DActiveZipEvents_StatusEventHandler Status;
        public event _DActiveZipEvents_DataInEventHandler DataIn;
        public event _DActiveZipEvents_GetDataEventHandler GetData;
        public event _DActiveZipEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile;
        public event _DActiveZipEvents_ZipPreprocessFileEventHandler ZipPreprocessFile;
        public event _DActiveZipEvents_OverallStatusEventHandler OverallStatus;

        internal void RaiseOnStatus(object sender, _DActiveZipEvents_StatusEvent e) { if (Status != null) Status(sender, e); }
        internal void RaiseOnDataIn(object sender, _DActiveZipEvents_DataInEvent e) { if (DataIn != null) DataIn(sender, e); }
        internal void RaiseOnGetData(object sender, _DActiveZipEvents_GetDataEvent e) { if (GetData != null) GetData(sender, e); }
        internal void RaiseOnUnzipPreprocessFile(object sender, _DActiveZipEvents_UnzipPreprocessFileEvent e) { if (UnzipPreprocessFile != null) UnzipPreprocessFile(sender, e); }
        internal void RaiseOnZipPreprocessFile(object sender, _DActiveZipEvents_ZipPreprocessFileEvent e) { if (ZipPreprocessFile != null) ZipPreprocessFile(sender, e); }
        internal void RaiseOnOverallStatus(object sender, _DActiveZipEvents_OverallStatusEvent e) { if (OverallStatus != null) OverallStatus(sender, e); }
    }

    public delegate void _DActiveZipEvents_StatusEventHandler(object sender, _DActiveZipEvents_StatusEvent e);
    public delegate void _DActiveZipEvents_DataInEventHandler(object sender, _DActiveZipEvents_DataInEvent e);
    public delegate void _DActiveZipEvents_GetDataEventHandler(object sender, _DActiveZipEvents_GetDataEvent e);
    public delegate void _DActiveZipEvents_UnzipPreprocessFileEventHandler(object sender, _DActiveZipEvents_UnzipPreprocessFileEvent e);
    public delegate void _DActiveZipEvents_ZipPreprocessFileEventHandler(object sender, _DActiveZipEvents_ZipPreprocessFileEvent e);
    public delegate void _DActiveZipEvents_OverallStatusEventHandler(object sender, _DActiveZipEvents_OverallStatusEvent e);

    public class _DActiveZipEvents_StatusEvent
    {
        public string filename; public int progress; public int cancel;
        public _DActiveZipEvents_StatusEvent(string filename, int progress, int cancel) { this.filename = filename; this.progress = progress; this.cancel = cancel; }
    }

    public class _DActiveZipEvents_OverallStatusEvent
    {
        public string currentfile; public int progress; public int cancel;
        public _DActiveZipEvents_OverallStatusEvent(string currentfile, int progress, int cancel) { this.currentfile = currentfile; this.progress = progress; this.cancel = cancel; }
    }

    public class _DActiveZipEvents_DataInEvent
    {
        public string filename; public int position; public object uncompressedData; public int cancel; public int endOfData;
        public _DActiveZipEvents_DataInEvent(string filename, int position, object uncompressedData, int cancel, int endOfData) { this.filename = filename; this.position = position; this.uncompressedData = uncompressedData; this.cancel = cancel; this.endOfData = endOfData; }
    }

    public class _DActiveZipEvents_GetDataEvent
    {
        public string filename; public object dataToCompress; public int endOfFile;
        public _DActiveZipEvents_GetDataEvent(string filename, object dataToCompress, int endOfFile) { this.filename = filename; this.dataToCompress = dataToCompress; this.endOfFile = endOfFile; }
    }

    public class _DActiveZipEvents_UnzipPreprocessFileEvent
    {
        public string filename; public DateTime fileDate; public int fileAttrib; public int cancel;
        public _DActiveZipEvents_UnzipPreprocessFileEvent(string filename, DateTime fileDate, int fileAttrib, int cancel) { this.filename = filename; this.fileDate = fileDate; this.fileAttrib = fileAttrib; this.cancel = cancel; }
    }

    public class _DActiveZipEvents_ZipPreprocessFileEvent
    {
        public string filename; public DateTime fileDate; public int fileAttrib; public string fileComment; public int cancel;
        public _DActiveZipEvents_ZipPreprocessFileEvent(string filename, DateTime fileDate, int fileAttrib, string fileComment, int cancel) { this.filename = filename; this.fileDate = fileDate; this.fileAttrib = fileAttrib; this.fileComment = fileComment; this.cancel = cancel; }
    }
}
