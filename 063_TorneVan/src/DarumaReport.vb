''' <summary>
''' Reports of rGerarRelatorio_ECF_Daruma; the names are the ones the framework takes and the
''' file names it writes (ATO_MFD_COO.TXT ...).
''' </summary>
Public Enum DarumaReport
    MF
    MFD
    TDM
    SPED
    SINTEGRA
End Enum

''' <summary>
''' How the report's range is given: by movement date, by COO or by Z number (CRZ).
''' </summary>
Public Enum DarumaReportType
    MovimentDate
    COO
    DRZ
End Enum
