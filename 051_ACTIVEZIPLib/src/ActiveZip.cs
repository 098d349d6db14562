namespace ACTIVEZIPLib
{
    /// <summary>
    /// The coclass interface: what the control offers and the events it raises.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("830C6AA4-5274-11D4-BD8D-912BC639A87B")]
    [System.Runtime.InteropServices.CoClass(typeof(ActiveZipClass))]
    public interface ActiveZip : _DActiveZip, _DActiveZipEvents_Event
    {
    }

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    public interface _DActiveZipEvents_Event
    {
        event _DActiveZipEvents_StatusEventHandler Status;
        event _DActiveZipEvents_DataInEventHandler DataIn;
        event _DActiveZipEvents_GetDataEventHandler GetData;
        event _DActiveZipEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile;
        event _DActiveZipEvents_ZipPreprocessFileEventHandler ZipPreprocessFile;
        event _DActiveZipEvents_OverallStatusEventHandler OverallStatus;
    }
}
