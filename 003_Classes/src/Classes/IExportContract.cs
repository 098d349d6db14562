/*
 * Contract for database backup, old-backup cleanup, update download and licence checks;
 * ValidaLicenca returns the LicencaMisterChef that InsereLojaPadrao accepts.
 */
namespace Classes
{
    public interface IExportContract
    {
        # region Backup

        bool EfetuaBackupBanco(string bancoDados, string caminhoBackup);
        void EfetuaDownloadAtualizacao();
         void LimpaBackupAntigo(string caminhoBackup);
         #endregion
        LicencaMisterChef ValidaLicenca(string licenca);
      
        void InsereLojaPadrao(LicencaMisterChef licenca);
    }
}
