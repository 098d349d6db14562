/*
 * Declares the managed side of a COM event source for a zip component. _DActiveZipEvents is a
 * dispatch-only event interface whose methods are matched to COM calls by DispId rather than by
 * vtable order. Each event has a delegate with the same parameter list. The azFileAttributes enum
 * gives names to the attribute bit flags that the preprocess events pass as plain integers.
 */
namespace ACTIVEZIPLib
{
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Because the interface is dispatch-only, renumbering a DispId or changing a parameter type or
    /// order breaks the match with the COM server, even if the managed code still compiles.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("830C6AA5-5274-11D4-BD8D-912BC639A87B")]
    public interface _DActiveZipEvents
    {
        /// <summary>
        /// Cancel is passed by reference, so the value a handler writes is handed back to the event
        /// source when the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Status([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, int Progress, ref int Cancel);
        
        /// <summary>
        /// UncompressedData is marshaled as a VARIANT and arrives as a boxed object, so the handler
        /// must check its runtime type before reading the data. Position and EndOfData are input
        /// values only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DataIn([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, int Position, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object UncompressedData, ref int Cancel, int EndOfData);
        
        /// <summary>
        /// Here data flows out of the handler: it sets DataToCompress and EndOfFile by reference,
        /// and the event source reads both after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DataToCompress, ref int EndOfFile);
        
        /// <summary>
        /// Filename, FileDate and FileAttrib are all by reference, so a handler can change them
        /// before returning. The BStr marshaling also applies on the way back. FileAttrib carries
        /// azFileAttributes bits as an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnzipPreprocessFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename, ref System.DateTime FileDate, ref int FileAttrib, ref int Cancel);
        
        /// <summary>
        /// Like UnzipPreprocessFile, but it also passes FileComment by reference, so a handler can
        /// set a per-entry comment along with the name, date and attributes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ZipPreprocessFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename, ref System.DateTime FileDate, ref int FileAttrib, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string FileComment, ref int Cancel);
        
        /// <summary>
        /// Same shape as Status, with currentfile in place of Filename. Cancel is again written
        /// back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverallStatus([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string currentfile, int Progress, ref int Cancel);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM type exports. Their signatures, including
    /// the MarshalAs attributes, must stay identical to the matching interface methods.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DActiveZipEvents_DataInEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, int Position, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object UncompressedData, ref int Cancel, int EndOfData);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DActiveZipEvents_GetDataEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object DataToCompress, ref int EndOfFile);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DActiveZipEvents_OverallStatusEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string currentfile, int Progress, ref int Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DActiveZipEvents_StatusEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename, int Progress, ref int Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DActiveZipEvents_UnzipPreprocessFileEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename, ref System.DateTime FileDate, ref int FileAttrib, ref int Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DActiveZipEvents_ZipPreprocessFileEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Filename, ref System.DateTime FileDate, ref int FileAttrib, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string FileComment, ref int Cancel);
    
    /// <summary>
    /// Each member is a distinct power of two, so members combine with bitwise OR. For example,
    /// READONLY | HIDDEN is 1 | 2 = 3. The enum has no Flags attribute, so calling ToString on 3
    /// gives "3" rather than the member names.
    /// </summary>
    public enum azFileAttributes
    {
        
        /// <summary>
        /// These values match the Win32 FILE_ATTRIBUTE constants. Test them by masking, as in
        /// (attrib &amp; 1) != 0.
        /// </summary>
        FILE_ATTRIBUTE_READONLY = 1,
        
        FILE_ATTRIBUTE_HIDDEN = 2,
        
        FILE_ATTRIBUTE_SYSTEM = 4,
        
        FILE_ATTRIBUTE_DIRECTORY = 16,
        
        FILE_ATTRIBUTE_ARCHIVE = 32,
        
        FILE_ATTRIBUTE_ENCRYPTED = 64,
        
        FILE_ATTRIBUTE_NORMAL = 128,
        
        FILE_ATTRIBUTE_TEMPORARY = 256,
        
        FILE_ATTRIBUTE_SPARSE_FILE = 512,
        
        FILE_ATTRIBUTE_REPARSE_POINT = 1024,
        
        FILE_ATTRIBUTE_COMPRESSED = 2048,
        
        FILE_ATTRIBUTE_OFFLINE = 4096,
        
        /// <summary>
        /// This is the highest bit defined here. Bit 8 is not named, so a mask built only from
        /// these members ignores it.
        /// </summary>
        FILE_ATTRIBUTE_NOT_CONTENT_INDEXED = 8192,
    }
}
