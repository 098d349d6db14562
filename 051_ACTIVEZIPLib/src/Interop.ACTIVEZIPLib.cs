/*
 * Exposes a COM zip component to .NET code. _DActiveZip describes the component's properties and
 * methods as an IDispatch interface keyed by dispatch IDs. ActiveZipClass is the COM-imported
 * class; its extern members have no managed body, so the runtime forwards each call to the COM
 * object. Notifications flow the other way through _DActiveZipEvents_SinkHelper, which implements
 * the event interface and passes each incoming callback to a matching delegate field when one is
 * set. The sink's only state is those six delegate fields and an integer cookie, all cleared by
 * its constructor.
 */
namespace ACTIVEZIPLib {
    /// <summary>
    /// ClassInterfaceType 0 is None, so no automatic class interface is produced for the sink and
    /// COM reaches it only through the interfaces it implements, here _DActiveZipEvents. The class
    /// is sealed, and its constructor is internal, so only code in this assembly can create
    /// instances.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute((System.Runtime.InteropServices.ClassInterfaceType)0)]
    public sealed class _DActiveZipEvents_SinkHelper : _DActiveZipEvents {
        
        /// <summary>
        /// Each public delegate field backs one event method below. A null field means no handler,
        /// and the matching method then returns without touching its arguments. A multicast
        /// delegate assigned here runs every target in order, and all targets share the same ref
        /// variables.
        /// </summary>
        public _DActiveZipEvents_OverallStatusEventHandler m_OverallStatusDelegate;

        public _DActiveZipEvents_ZipPreprocessFileEventHandler m_ZipPreprocessFileDelegate;

        public _DActiveZipEvents_UnzipPreprocessFileEventHandler m_UnzipPreprocessFileDelegate;

        public _DActiveZipEvents_GetDataEventHandler m_GetDataDelegate;

        public _DActiveZipEvents_DataInEventHandler m_DataInDelegate;

        public _DActiveZipEvents_StatusEventHandler m_StatusDelegate;

        /// <summary>
        /// An integer cookie that the constructor sets to zero; no method of this class reads or
        /// changes it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Forwards the overall progress callback. Because cancel is passed by ref, whatever the
        /// handler stores is what the COM caller sees after the call, and with no handler the
        /// caller's value comes back unchanged. With a multicast delegate whose first handler
        /// writes 0 and whose second writes 1, the caller receives 1.
        /// </summary>
        public void OverallStatus(string fileName, int percent, ref int cancel) {
            // The null test matters because invoking a null delegate throws NullReferenceException
            // inside the callback instead of doing nothing.
            if ((this.m_OverallStatusDelegate != null)) {
                this.m_OverallStatusDelegate(fileName, percent, ref cancel);
            }
        }
        
        /// <summary>
        /// All five arguments are by ref, so a handler can replace the name, date, attributes or
        /// comment and set skip, and those values flow back to the caller. fileAttributes and skip
        /// are both int, so swapping their order here or in the delegate would still compile but
        /// would deliver values into the wrong slots.
        /// </summary>
        public void ZipPreprocessFile(ref string fileName, ref System.DateTime fileDate, ref int fileAttributes, ref string comment, ref int skip) {
            if ((this.m_ZipPreprocessFileDelegate != null)) {
                this.m_ZipPreprocessFileDelegate(ref fileName, ref fileDate, ref fileAttributes, ref comment, ref skip);
            }
        }
        
        /// <summary>
        /// Same pattern as ZipPreprocessFile, but with four ref arguments and no comment. The ref
        /// values that the handler leaves behind are the ones returned to the COM caller.
        /// </summary>
        public void UnzipPreprocessFile(ref string fileName, ref System.DateTime fileDate, ref int fileAttributes, ref int skip) {
            if ((this.m_UnzipPreprocessFileDelegate != null)) {
                this.m_UnzipPreprocessFileDelegate(ref fileName, ref fileDate, ref fileAttributes, ref skip);
            }
        }
        
        /// <summary>
        /// data and state are by ref, so the handler hands a data object and a state value back to
        /// the caller. data is typed object, which COM interop marshals as a VARIANT, so it can
        /// carry any VARIANT-compatible value.
        /// </summary>
        public void GetData(string fileName, ref object data, ref int state) {
            if ((this.m_GetDataDelegate != null)) {
                this.m_GetDataDelegate(fileName, ref data, ref state);
            }
        }
        
        /// <summary>
        /// Only cancel is by ref. fileName, size, data and last are plain inputs, so changes a
        /// handler makes to them do not reach the caller. last arrives as an int, not a bool, so
        /// handlers test it numerically.
        /// </summary>
        public void DataIn(string fileName, int size, object data, ref int cancel, int last) {
            if ((this.m_DataInDelegate != null)) {
                this.m_DataInDelegate(fileName, size, data, ref cancel, last);
            }
        }
        
        /// <summary>
        /// Same shape as OverallStatus: fileName and percent are inputs, and cancel is the only
        /// value a handler can return to the caller.
        /// </summary>
        public void Status(string fileName, int percent, ref int cancel) {
            if ((this.m_StatusDelegate != null)) {
                this.m_StatusDelegate(fileName, percent, ref cancel);
            }
        }
        
        /// <summary>
        /// The sink starts with every delegate null and the cookie at 0, so each event method is a
        /// no-op until code in this assembly assigns a delegate.
        /// </summary>
        internal _DActiveZipEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OverallStatusDelegate = null;
            this.m_ZipPreprocessFileDelegate = null;
            this.m_UnzipPreprocessFileDelegate = null;
            this.m_GetDataDelegate = null;
            this.m_DataInDelegate = null;
            this.m_StatusDelegate = null;
        }
    }

    /// <summary>
    /// The Guid is the interface ID. InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so
    /// calls go through IDispatch::Invoke using each member's DispId rather than vtable slots.
    /// Member order in this declaration therefore has no effect, but every DispId must match the
    /// component. TypeLibType 4112 combines the FDispatchable and FHidden flags.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("830C6AA4-5274-11D4-BD8D-912BC639A87B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface _DActiveZip {

        /// <summary>
        /// Dispatch IDs 1 to 3 are properties, so each get or set becomes a property get or put on
        /// the same ID.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string Password { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(2)]
        string BasePath { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        bool PreservePaths { get; set; }

        /// <summary>
        /// The return value is marshaled as a BSTR and arrives as a managed string. rec picks an
        /// entry, and the component defines which values it accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        string Filename(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int FileCount();

        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int FileSize(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int FileSizeZ(int rec);

        /// <summary>
        /// DateTime crosses the COM boundary as an OLE Automation DATE, a double day count, so the
        /// value may not round-trip exactly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        System.DateTime FileDate(int rec);

        /// <summary>
        /// The file path is passed as a BSTR. The result is an int returned to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int OpenZip([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string file);

        /// <summary>
        /// Both the archive name and the comment are BSTRs. The parameter named Filename shares its
        /// name with the Filename(int) method, which C# allows because parameters and members are
        /// in different scopes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int CreateZip([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string comment);

        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int Close();

        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int AddFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string comment);

        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int RemoveFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        string FileComment(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        bool IsCrypted(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        string GlobalComment();

        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int TestFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        /// <summary>
        /// Attributes come back as the enum azFileAttributes, while AddFileFromMemory and the
        /// preprocess events carry them as plain int, so moving a value between them needs a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        azFileAttributes FileAttribute(int rec);

        /// <summary>
        /// Takes only the entry name as a BSTR. The result is an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int ExtractToMemory([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string name);

        /// <summary>
        /// Takes the entry's name, size, date, attribute bits and comment as plain values; no
        /// argument carries the file contents. FileDate goes through the same DATE conversion as
        /// the FileDate method's result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int AddFileFromMemory([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, int FileSize, System.DateTime FileDate, int FileAttrib, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string comment);

        /// <summary>
        /// Two BSTR paths, exefile and zipfile, are passed in that order; swapping them would
        /// compile, because both are strings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int MakeSFX([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string exefile, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string zipfile);

        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        int ExtractFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        /// <summary>
        /// -552 is DISPID_ABOUTBOX, the standard dispatch ID that OLE controls use for showing an
        /// About dialog. The method returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void AboutBox();
    }

    #pragma warning disable 1591

    /// <summary>
    /// For a ComImport class, the Guid is the CLSID, so new ActiveZipClass() asks COM to create
    /// that class and throws a COMException if it is not registered. ComSourceInterfaces names the
    /// outgoing event interface in its null-separated, double-null-terminated form, which tells the
    /// runtime which interface to connect when handlers are added. TypeLibType 38 combines
    /// FCanCreate, FLicensed and FControl.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("830C6AA6-5274-11D4-BD8D-912BC639A87B")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("ACTIVEZIPLib._DActiveZipEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38)))]
    public class ActiveZipClass : _DActiveZip, ActiveZip, _DActiveZipEvents_Event {

        /// <summary>
        /// Each member repeats the DispId of the matching _DActiveZip member. The runtime
        /// dispatches by these IDs, so a mismatch between the two lists would invoke a different
        /// member of the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern string Password { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern string BasePath { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern bool PreservePaths { get; set; }

        /// <summary>
        /// The six events are extern with no accessor bodies, so the runtime supplies add and
        /// remove. Each event's handler type matches one delegate field of
        /// _DActiveZipEvents_SinkHelper.
        /// </summary>
        public virtual extern event _DActiveZipEvents_StatusEventHandler Status;
        public virtual extern event _DActiveZipEvents_DataInEventHandler DataIn;
        public virtual extern event _DActiveZipEvents_GetDataEventHandler GetData;
        public virtual extern event _DActiveZipEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile;
        public virtual extern event _DActiveZipEvents_ZipPreprocessFileEventHandler ZipPreprocessFile;
        public virtual extern event _DActiveZipEvents_OverallStatusEventHandler OverallStatus;

        /// <summary>
        /// Declared virtual extern with InternalCall, so there is no managed body and the runtime
        /// routes the call to the COM object. The BSTR result becomes a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern string Filename(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int FileCount();

        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int FileSize(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int FileSizeZ(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern System.DateTime FileDate(int rec);

        /// <summary>
        /// Mirrors OpenZip on the interface with the same DispId 11, so calling it on the class or
        /// through _DActiveZip reaches the same dispatch member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int OpenZip([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string file);

        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int CreateZip([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string comment);

        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int Close();

        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int AddFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string comment);

        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int RemoveFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern string FileComment(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern bool IsCrypted(int rec);

        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern string GlobalComment();

        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int TestFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern azFileAttributes FileAttribute(int rec);

        /// <summary>
        /// Same DispId 21 and BSTR marshaling as the interface's ExtractToMemory.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int ExtractToMemory([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string name);

        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int AddFileFromMemory([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, int FileSize, System.DateTime FileDate, int FileAttrib, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string comment);

        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int MakeSFX([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string exefile, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string zipfile);

        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern int ExtractFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        /// <summary>
        /// Uses the same ID -552 as the interface declaration, so both paths reach the component's
        /// About box member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        public virtual extern void AboutBox();
    }

    #pragma warning restore 1591
}
