Imports DevExpress.Utils.Layout
Imports DevExpress.LookAndFeel

''' <summary>
''' Global state shared by the whole application. It holds the open spreadsheet, file and database
''' connection settings, names of Registry values, licence and option flags, and fixed-size tables
''' for reports and months.
''' </summary>
Module Variabili


    '' CAMBIARE A MANO QUESTE VARIABILI

    Public xSys As clsSISTEMA

    Public xLogs As clsLOGS

    ''' <summary>
    ''' Declaring these with As New creates the instances when the module is first used, so callers
    ''' never see them as Nothing. The workbook and worksheet below start as Nothing and must be
    ''' assigned before use.
    ''' </summary>
    Public xcl As New DevExpressExcel
    Public xgl As New clsGestoreLicenza
    Public xWorkBook As DevExpress.Spreadsheet.Workbook
    Public xWorkSheet As DevExpress.Spreadsheet.Worksheet

    Public xUpdateRequest As Boolean = False

    Public xFileName As String = ""
    Public xFileNew As Boolean = False
    Public xConnessione As Boolean = False

    ''' <summary>
    ''' This is the connection string for every clsSYS_PACKAGES instance, read once by its field
    ''' initializer when the instance is built. It must be set before any instance is created, and a
    ''' later change does not reach instances that already exist.
    ''' </summary>
    Public FileConfig As String = ""

    Friend xAbbClasse As Short = 0
    Friend xAbbTipo As Short = 0

    ''' <summary>
    ''' These are twelve numbered percentages. By default all of them are 0 except xPerc12, which is
    ''' 100, so the defaults total 100 and all of it sits in the last slot.
    ''' </summary>
    Friend xPerc01 As Single = 0
    Friend xPerc02 As Single = 0
    Friend xPerc03 As Single = 0
    Friend xPerc04 As Single = 0
    Friend xPerc05 As Single = 0
    Friend xPerc06 As Single = 0
    Friend xPerc07 As Single = 0
    Friend xPerc08 As Single = 0
    Friend xPerc09 As Single = 0
    Friend xPerc10 As Single = 0
    Friend xPerc11 As Single = 0
    Friend xPerc12 As Single = 100

    Public xIdAzienda As Long = 0
    Public xNomeAzienda As String = ""
    Public xIdPdC As Long = 1


    Public xApplicationName As String = "BPTool"
    Public cApplicationName As String = "BPTool"
    Public xNomeFileModelloImportazione As String = "Modello Bilancio di Verifica.xlsx"

    Public xNomeFileModelloEsportazione As String = "Modello Esportazione BPE.xlsx"
    Public xNomeFileModelloRettifiche As String = "Modello Esportazione BPE RETTIFICHE.xlsx"
    Public xNomeFileModelloBudget As String = "Modello Esportazione BPE BUDGET.xlsx"

    Public xAppDataFolder As String = ""
    Public xAppUserDocument As String = ""
    Public xAppDataTempFolder As String = ""

    Public parPsw As String = "YOUR_PASSWORD_HERE"

    Public xFilePassword As String = ""

    ''' <summary>
    ''' These hold the database name, catalog, credentials and the file or trusted-connection
    ''' choices used for connecting.
    ''' </summary>
    Public xDbClass As New DbConnectionClass
    Public xDatabaseName As String = ""
    Public xCatalog As String = ""
    Public xUsername As String = ""
    Public xUserPassword As String = ""
    Public xDatabaseOnFile As Boolean = False
    Public xTrustedConnection As Boolean = False

    'Nomi dei paramteri del Registry

    Public parRegSQLFileAccess As String = "BPCompanionSQLFileAccess"
    Public parRegDefaultDatabaseName As String = "BPCompanionDefaultDatabaseName"
    Public parRegDefaultUserName As String = "BPCompanionDefaultUserName"
    Public parRegCatalog As String = "BPCompanionCatalog"
    Public parRegPassword As String = "BPCompanionPassword"
    Public parRegUtente As String = "BPCompanionUtenteApplicazione"
    Public parRegSQLTrustedConnection As String = "BPCompanionTrustedConnection"

    Public parRegPreferencesCheckUpdateStartup As String = "BPCompanionCheckUpdateStartup"
    Public parRegPreferencesDenyUpdateStartup As String = "BPCompanionDenyUpdateStartup"
    Friend xAppGestoreDati As Boolean = False
    Friend xAppPianoConti As Boolean = False

    ''' <summary>
    ''' These flags have no initializer, so they start as False like the others.
    ''' </summary>
    Friend xAppLicenzaBase As Boolean
    Friend xAppLicenzaPro As Boolean
    Friend xAppLicenzaProPlus As Boolean
    Friend xAppLicenzaDeveloper As Boolean
    Friend xAppLicenzaStudio As Boolean = False
    Friend xAppLicenzaModelli As Boolean = False

    Friend xAppSviluppatore As Boolean = False

    Friend xLogoPowered As Boolean = False
    Friend xLogoPoweredFullPath As String = ""

    Friend licDatabaseServer As String = ""
    Friend licUserName As String = ""
    Friend licUserPassword As String = ""
    Friend licDatabaseName As String = ""
    Friend licCriptInfo As Boolean = False

    Friend xAppIDCODE As String = ""
    Friend xAppIDCODELicenza As String = ""

    ''' <summary>
    ''' The assembly version is read once, when the module is initialized.
    ''' </summary>
    Friend xAppVersion As String = My.Application.Info.Version.ToString

    ' opzioni sulle licenze piano Oro , Platino  
    Friend opzPianoOro As Boolean = False
    Friend opzChekupAziendale As Boolean = False
    Friend opzChekupCommessa As Boolean = False
    Friend opzSemplificata As Boolean = False
    Friend opzPianoIndustriale As Boolean = False
    Friend opzValutazioneAzienda As Boolean = False
    Friend opzBudgetTesoreria As Boolean = False
    Friend opzCheckpAziendaleConsuntivo As Boolean = False
    Friend opzConsolidato As Boolean = False
    Friend opzBilancioAbbreviato As Boolean = False
    Friend opzSoloDownload As Boolean = False
    Friend opzModelliSpecializzati As Boolean = False
    Friend opzCheckupMensile As Boolean = False
    Friend opzMonitoraggioAziendale As Boolean = False
    Friend opzNoDownload As Boolean = False
    Friend opzBudgetAnnuale As Boolean = False
    Friend opzMonitoraggioAziendaProduzione As Boolean = False

    Friend xHardwareId As String = ""

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this table has 31 rows (0 to 30) and 3 columns
    ''' (0 to 2). xNumRepAnnuali is a separate counter that starts at 0.
    ''' </summary>
    Public xReportAnnuali(30, 2) As String
    Public xNumRepAnnuali As Short = 0

    ''' <summary>
    ''' This array has 13 slots (0 to 12), so months can be indexed 1 to 12 with slot 0 left over.
    ''' </summary>
    Public xMesiAnno(12) As String

    ''' <summary>
    ''' These two arrays both have 12 slots (0 to 11) and are declared side by side, so one index
    ''' addresses matching entries in each.
    ''' </summary>
    Public cSituazioniInfra(11) As Long
    Public cSituazioniInfraMese(11) As String

End Module
