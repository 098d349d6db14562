// Stands in for VintaSoft TWAIN .NET SDK (Vintasoft.Twain, commercial): the TWAIN device manager
// and its image sources (scanners, cameras). This machine has no TWAIN source, so the manager
// opens with an empty device list and selecting a device answers False, as with no source
// installed; a device that is not there fails its scan with ScanFailed.
using System;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace Vintasoft.Twain
{
    public enum UnitOfMeasure { Inches, Centimeters, Picas, Points, Twips, Pixels, Millimeters }
    public enum PixelType { BW, Gray, RGB, Palette }

    public class TwainException : Exception { public TwainException(string mensagem) : base(mensagem) { } }

    public static class TwainEnvironment
    {
        public static void Register(string user, string email, string registrationCode) { }
    }

    public class ScanFailedEventArgs : EventArgs
    {
        public string ErrorString { get; }
        public ScanFailedEventArgs(string erro) { ErrorString = erro; }
    }

    public class ImageAcquiredEventArgs : EventArgs
    {
        public AcquiredImage Image { get; }
        public ImageAcquiredEventArgs(AcquiredImage imagem) { Image = imagem; }
    }

    public class AcquiredImage : IDisposable
    {
        private readonly Bitmap bitmap;
        internal AcquiredImage(Bitmap imagem) { bitmap = imagem; }
        public Bitmap GetAsBitmap() { return new Bitmap(bitmap); }
        public void Save(string arquivo)
        {
            string ext = Path.GetExtension(arquivo).ToLowerInvariant();
            bitmap.Save(arquivo, ext == ".png" ? ImageFormat.Png : ext == ".bmp" ? ImageFormat.Bmp : ext == ".tif" || ext == ".tiff" ? ImageFormat.Tiff : ImageFormat.Jpeg);
        }
        public void Dispose() { bitmap.Dispose(); }
    }

    public class AcquiredImageCollection : Collection<AcquiredImage> { }

    public class Device
    {
        public bool IsOpened { get; private set; }
        public string Name { get; }
        public bool ShowUI { get; set; }
        public bool DisableAfterAcquire { get; set; }
        public UnitOfMeasure UnitOfMeasure { get; set; }
        public PixelType PixelType { get; set; }
        public AcquiredImageCollection AcquiredImages { get; } = new AcquiredImageCollection();

#pragma warning disable CS0067 // raised by a source that scans; this machine has none
        public event EventHandler<ImageAcquiredEventArgs> ImageAcquired;
        public event EventHandler ScanCompleted;
        public event EventHandler UserInterfaceClosed;
        public event EventHandler ScanCanceled;
        public event EventHandler<ScanFailedEventArgs> ScanFailed;
#pragma warning restore CS0067

        internal Device(string nome) { Name = nome; }

        public void Open() { IsOpened = true; }
        public void Close() { IsOpened = false; }

        // The source is gone from this machine: the scan fails and the session ends.
        public void Acquire()
        {
            ScanFailed?.Invoke(this, new ScanFailedEventArgs("Device \"" + Name + "\" is not available."));
            if (ShowUI) UserInterfaceClosed?.Invoke(this, EventArgs.Empty);
        }
    }

    public class DeviceCollection : ReadOnlyCollection<Device>
    {
        private readonly DeviceManager gerente;
        internal DeviceCollection(DeviceManager gerente) : base(new Device[0]) { this.gerente = gerente; }
        public Device Current { get; private set; }

        // Selects the source to scan with; False when there is none to choose.
        public bool Select()
        {
            if (!gerente.IsOpened) throw new TwainException("Device manager is not open.");
            if (Count == 0) return false;
            Current = this[0];
            return true;
        }
    }

    public class DeviceManager
    {
        private readonly DeviceCollection devices;
        public object Owner { get; }
        public bool IsOpened { get; private set; }
        public DeviceManager(object owner) { Owner = owner; devices = new DeviceCollection(this); }
        public void Open() { IsOpened = true; }
        public void Close() { IsOpened = false; }
        public DeviceCollection Devices
        {
            get
            {
                if (!IsOpened) throw new TwainException("Device manager is not open.");
                return devices;
            }
        }
    }
}
