// Stands in for the ActiveZip OCX (ACTIVEZIPLib, CLSID 830C6AA6-5274-11D4-BD8D-912BC639A87B), the
// zip control the programs host through AxACTIVEZIPLib.AxActiveZip: it creates, opens, lists,
// tests and extracts zip archives (with the traditional zip password) through SharpZipLib.
using System;
using System.IO;
using System.Runtime.InteropServices;
using ACTIVEZIPLib;
using ICSharpCode.SharpZipLib.Zip;

namespace ActiveZip
{
    [ProgId("ActiveZip.ActiveZip"), Guid("830C6AA6-5274-11D4-BD8D-912BC639A87B")]
    public class ActiveZip : ACTIVEZIPLib.ActiveZip
    {
        private ZipFile zip;

        public string Password { get; set; }
        public string BasePath { get; set; } = "";
        public bool PreservePaths { get; set; } = true;

        public event _DActiveZipEvents_StatusEventHandler Status;
        public event _DActiveZipEvents_DataInEventHandler DataIn;
        public event _DActiveZipEvents_GetDataEventHandler GetData;
        public event _DActiveZipEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile;
        public event _DActiveZipEvents_ZipPreprocessFileEventHandler ZipPreprocessFile;
        public event _DActiveZipEvents_OverallStatusEventHandler OverallStatus;

        public int CreateZip(string Filename, string comment)
        {
            Close();
            zip = ZipFile.Create(Filename);
            zip.Password = Password;
            zip.BeginUpdate();
            zip.SetComment(comment);
            return 0;
        }

        public int OpenZip(string file)
        {
            Close();
            zip = new ZipFile(file) { Password = Password };
            return 0;
        }

        public int AddFile(string Filename, string comment)
        {
            string nome = PreservePaths ? Filename.Substring(Filename.StartsWith(BasePath ?? "") ? (BasePath ?? "").Length : 0) : NomeSemPasta(Filename);
            DateTime data = File.GetLastWriteTime(Filename);
            int atributos = (int)File.GetAttributes(Filename), cancel = 0;
            ZipPreprocessFile?.Invoke(ref nome, ref data, ref atributos, ref comment, ref cancel);
            if (cancel != 0) return 0;
            if (!zip.IsUpdating) zip.BeginUpdate();
            zip.Add(Filename, nome);
            Status?.Invoke(Filename, 100, ref cancel);
            return 0;
        }

        public int ExtractFile(string Filename)
        {
            ZipEntry entrada = Entrada(Filename);
            string nome = PreservePaths ? entrada.Name : NomeSemPasta(entrada.Name);
            DateTime data = entrada.DateTime;
            int atributos = entrada.ExternalFileAttributes, cancel = 0;
            UnzipPreprocessFile?.Invoke(ref nome, ref data, ref atributos, ref cancel);
            if (cancel != 0) return 0;
            string destino = (BasePath ?? "") + nome;
            if (PreservePaths) Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(destino)));
            using (Stream origem = zip.GetInputStream(entrada))
            using (FileStream saida = File.Create(destino))
                origem.CopyTo(saida);
            File.SetLastWriteTime(destino, data);
            Status?.Invoke(Filename, 100, ref cancel);
            return 0;
        }

        public int ExtractToMemory(string name)
        {
            ZipEntry entrada = Entrada(name);
            MemoryStream dados = new MemoryStream();
            using (Stream origem = zip.GetInputStream(entrada)) origem.CopyTo(dados);
            int cancel = 0;
            DataIn?.Invoke(name, 0, dados.ToArray(), ref cancel, 1);
            return 0;
        }

        public int Close()
        {
            if (zip != null)
            {
                if (zip.IsUpdating) zip.CommitUpdate();
                zip.Close();
                zip = null;
            }
            return 0;
        }

        public int RemoveFile(string Filename)
        {
            if (!zip.IsUpdating) zip.BeginUpdate();
            zip.Delete(Entrada(Filename));
            return 0;
        }

        public int TestFile(string Filename)
        {
            using (ZipFile arquivo = new ZipFile(Filename) { Password = Password })
                return arquivo.TestArchive(true) ? 0 : 1;
        }

        public int FileCount() { return (int)zip.Count; }
        public string Filename(int rec) { return zip[rec].Name; }
        public int FileSize(int rec) { return (int)zip[rec].Size; }
        public int FileSizeZ(int rec) { return (int)zip[rec].CompressedSize; }
        public DateTime FileDate(int rec) { return zip[rec].DateTime; }
        public string FileComment(int rec) { return zip[rec].Comment; }
        public bool IsCrypted(int rec) { return zip[rec].IsCrypted; }
        public string GlobalComment() { return zip.ZipFileComment; }
        public azFileAttributes FileAttribute(int rec) { return (azFileAttributes)zip[rec].ExternalFileAttributes; }
        public int AddFileFromMemory(string Filename, int FileSize, DateTime FileDate, int FileAttrib, string comment) { throw new NotSupportedException("AddFileFromMemory"); }
        public int MakeSFX(string exefile, string zipfile) { throw new NotSupportedException("MakeSFX"); }
        public void AboutBox() { }

        // Entries are found by their name in the archive or by the bare file name.
        private ZipEntry Entrada(string nome)
        {
            foreach (ZipEntry entrada in zip)
                if (string.Equals(entrada.Name, nome.Replace('\\', '/'), StringComparison.OrdinalIgnoreCase) || string.Equals(NomeSemPasta(entrada.Name), NomeSemPasta(nome), StringComparison.OrdinalIgnoreCase))
                    return entrada;
            throw new FileNotFoundException("Arquivo não encontrado no zip", nome);
        }

        private static string NomeSemPasta(string caminho)
        {
            return caminho.Substring(caminho.LastIndexOfAny(new[] { '\\', '/' }) + 1);
        }
    }
}
