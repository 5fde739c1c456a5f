' Program-wide shared state lives in this module: OLE DB connection objects, file paths under the
' user's roaming application data folder, licence and facility details, and values that forms hand
' to each other. The shown forms use it to pass data across. F_Calendario reads and writes
' g_DataSelezionata. F_AnteprimaDiStampa reads g_ReportStampa and g_Attivato. The connections are
' created here but not opened, and g_StringaConnessioneDatabase is not assigned here.
Imports System.Data.OleDb

Module DichiarazioniGenerali
    Public ConnessioneDB As New OleDbConnection

    ''' <summary>
    ''' All four paths are built from the roaming ApplicationData folder when the module
    ''' initializes. The database file, the ini file and the Temp folder all sit under the SydeRel
    ''' folder in g_CartellaCondivisa. Nothing here creates that folder.
    ''' </summary>
    Public g_PercorsoDBLTemp As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SydeRel\DBLSydeRel.mdb"
    Public g_PercorsoFileIniParametri As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SydeRel\Parametri.ini"
    Public g_CartellaCondivisa As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SydeRel"
    Public g_CartellaCondivisaFileTemporanei As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SydeRel\Temp"


    Public g_StringaConnessioneDatabase As String

    Public Const g_PasswordArchivioAccess As String = "<ACCESS_DB_PASSWORD>"
    ''' <summary>
    ''' Constants are fixed at compile time. The users connection uses the sqloledb provider, which
    ''' means SQL Server through OLE DB, and it is separate from the per-installation
    ''' g_StringaConnessioneDatabase.
    ''' </summary>
    Public Const g_StringaConnessioneDatabaseUtenti As String = "provider=sqloledb;Data Source=203.0.113.10;Initial Catalog=DBUtentiSyderel;User Id=<DB_USER>;Password=<DB_PASSWORD>;"

    Public ConnessioneDBLTemp As New OleDbConnection
    Public g_Comando As String
    Public g_GestioneColazioni As Boolean
    Public StringaConnessioneDBL As String

    ''' <summary>
    ''' F_AnteprimaDiStampa must find this set before it loads. It accepts only RiepilogoCucina,
    ''' MenuCompleto, Comanda, PreparazioneSala or CodiciAccessoApp, and any other value shows an
    ''' error and closes the preview.
    ''' </summary>
    Public g_ReportStampa As String
    Public g_StampantePredefinitaPerComande As String
    Public g_TestoEmail As String
    Public g_LogoIntestazione As Bitmap

    Public g_IPDB As String
    Public g_NomeDB As String
    Public g_Utente As String
    Public g_Password As String
    Public g_PartitaIva As String
    Public g_StatoAttivazione As String
    Public g_ScadenzaLicenza As String
    Public g_IDStruttura As String
    Public g_RagioneSociale As String
    Public g_Indirizzo As String
    Public g_Cap As String
    Public g_Comune As String
    Public g_Provincia As String
    Public g_RagioneSocialeInConfigurazioni As String
    ''' <summary>
    ''' When True, the print preview adds a PDF export button. Otherwise it hides most of the
    ''' viewer's toolbar tools.
    ''' </summary>
    Public g_Attivato As Boolean
    Public g_Versione As String
    Public g_VersioneMinima As String
    Public g_VersioneDemo As Boolean
    Public g_LimitiDemoRaggiunti As Boolean

    Public g_RiferimentoCombo As String

    Public g_IndiceOspite As Long
    Public g_IndiceArticolo As Long
    Public g_CodiceArticolo As String

    Public g_IndiceComanda As Long
    Public g_CodiceIdentificativoOspite As String

    Public g_AggiornaElencoArticoliHome As Boolean
    Public g_AggiornaElencoOspitiHome As Boolean
    Public g_AggiornaElencoComandeHome As Boolean
    Public g_AggiornaTuttoInHome As Boolean

    Public CodiceArticoloRicerca As String
    Public DescrizioneArticoloRicerca As String
    Public CategoriaArticoloRicerca As String
    Public TipologiaArticoloRicerca As String

    Public g_ConfigurazioniModificate As Boolean

    Public g_DataComanda As Date
    Public g_NumeroCameraComanda As String
    Public g_DenominazioneComanda As String
    Public g_IdentificativoOspiteComanda As String
    Public g_InformazioniPrenotazioneComanda As String

    Public g_DataPerStampaTMP As Date
    Public g_TipoPerStampaComandeTMP As String
    Public g_TipoStampaCucina As String
    Public g_NumeroCameraPerStampaComandeTMP As String
    Public g_CodiceIdentificativoPerStampaComandeTMP As String

    ''' <summary>
    ''' This is a String, although F_Calendario assigns a Date to it. VB converts that Date to text
    ''' using the current culture, and IsDateCris checks the text before it is used again.
    ''' </summary>
    Public g_DataSelezionata As String
    Public g_NonAggiornareHome As Boolean

    Public g_TipoStampaMenu As String

    Public g_OrarioLimite As String
    Public g_NomeCampoGenericoColazione As String
    Public g_NomeCampoGenericoPranzo As String
    Public g_NomeCampoGenericoCena As String

    Public g_AbilitaFasciaOrariaColazione As Boolean
    Public g_AbilitaFasciaOrariaPranzo As Boolean
    Public g_AbilitaFasciaOrariaCena As Boolean

    Public g_AbilitaCampoGenericoColazione As Boolean
    Public g_AbilitaCampoGenericoPranzo As Boolean
    Public g_AbilitaCampoGenericoCena As Boolean

    Public g_CondizioniRicerca As String

End Module
