Imports System.IO

Public Module GlobalVariables

    Public CurrentVersionText As String


    Public FilesFoundCount As Integer = 0 'This is the original VST code. It's not used.

    'Variables below are for the list of files - CONVERT PAGE
    Private conceptsCount As Integer = 0
    ''' <summary>
    ''' These counters and the files array are Private, so only code inside this module can read or
    ''' change them. Each counter starts at zero.
    ''' </summary>
    Private conrefsCount As Integer = 0
    Private imagesCount As Integer = 0
    Private mapsCount As Integer = 0
    Private refsCount As Integer = 0
    Private tasksCount As Integer = 0
    Private topicsCount As Integer = 0
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until something assigns it.
    ''' </summary>
    Private files() As String
    ''' <summary>
    ''' frmUpdate declares its own DownloadLocation and newVersionStatic, and inside that form the
    ''' unqualified names resolve to the form's fields rather than these module-level ones.
    ''' </summary>
    Public DownloadLocation, newVersionStatic As String

    ''' <summary>
    ''' The help and wiki addresses below are plain Public fields, not constants, so any code in the
    ''' program can reassign them at run time.
    ''' </summary>
    Public Help_Main As String = "http://docs.example/Help/RalleVan/webhelp/index.html"

    Public Help_DITAOT As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_DownloadingDITA-OTInstaller.html"
    Public Help_LearnMoreDITAOT As String = "http://www.dita-ot.org/"
    Public Help_ContentPrep As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/tasks/iddt_PreparingContentForVasont.html"
    Public Help_IdentifyingFiles As String = "https://wiki.docs.example/wiki/display/IDT/Identifying+files+for+Vasont+Content+Preparation"
    Public Help_Ditaval As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_CreatingADitaval.html"


    Public Help_CreateProfile As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_CreatingPubAssistProfile.html"
    Public Help_EditProfile As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_EditingPubAssistProfile.html"
    Public Help_Publishing As String = "http://docs.example/Help/RalleVan/webhelp/index.html#oxy_ex-1/concepts/iddt_PublishingWithPubAssist.html"

    Public WIKI_Ditavals As String = "https://wiki.docs.example/wiki/pages/viewpage.action?spaceKey=VIP&title=DITAVALs"
    Public WIKI_DitaOt As String = "https://wiki.docs.example/wiki/display/DBP/Setting+Up+DITA-OT"

    ''' <summary>
    ''' GetSetting reads the per-user Visual Basic settings store under application, section and
    ''' key, and falls back to the given default when the key is missing. The initializer runs once,
    ''' when the module is first used, so a later SaveSetting is not seen here unless the field is
    ''' reassigned.
    ''' </summary>
    Public SavedDITAOTLocation As String = GetSetting("SelvoTix DITA Tools", "Locations", "DITAOT", "") 'Used in Form1, also. Defined in both forms.

    Public UserCheckingDITAToolsManually As Integer = 0
    Public LocationOfDitaOtOnServer As String = "http://docs.example/Help/SelvoTix_Tools/DITAOTInstaller/release/DITA_OT_TALLENEX_Setup.msi"
    Public LocationOfDitaOtVersionOnServer As String = "http://docs.example/Help/SelvoTix_Tools/DITAOTInstaller/release/versioninfo.txt"
    ''' <summary>
    ''' The trailing backslash lets callers append a file name directly.
    ''' </summary>
    Public DITAOTLocalSuggestedLocation As String = "C:\DITA-OT\DITA-OT-TALLENEX\"
    Public ClickCount As Integer = 0

    Public SetupFileLocation As String = "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/DITAToolsSetup.msi"
    Public VersionFileLocation As String = "http://docs.example/Help/SelvoTix_Tools/RalleVan/release/versioninfo.txt"

End Module
