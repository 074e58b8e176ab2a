''' <summary>
''' Holds program-wide settings as Friend fields that any code in the assembly reads and writes
''' directly without qualification, so every form works on the same values. The groups cover
''' automation switches and timestamps, which products are installed, which to download, which to
''' run, and per-product scan-depth flags. Each field starts at its initializer, or at Nothing where
''' none is given, until other code changes it.
''' </summary>
Module modVariables

    'Global vairables
    'automation
    Friend RegistryCheck As Boolean = True
    ''' <summary>
    ''' Of the three automation checks, only RegistryCheck is on by default.
    ''' </summary>
    Friend WinHostsCheck As Boolean = False
    Friend ProxySettingsResetCheck As Boolean = False
    ''' <summary>
    ''' winHostsFileAction and descriptionSignatureUpdates start as empty strings, not Nothing.
    ''' </summary>
    Friend winHostsFileAction As String = String.Empty
    ''' <summary>
    ''' These three have no initializer, so they hold Nothing rather than an empty string until
    ''' assigned.
    ''' </summary>
    Friend StartDateTime As String
    Friend EndDateTime As String
    Friend AutomationTime As String
    Friend descriptionSignatureUpdates As String = String.Empty
    'installation check
    Friend AsquaredInstalled As Boolean = False
    ''' <summary>
    ''' The install flags cover twelve products, two more than the download flags below, which have
    ''' no AVG or MSSE entry.
    ''' </summary>
    Friend ClamWinInstalled As Boolean = False
    Friend TrendMicroInstalled As Boolean = False
    Friend SophosInstalled As Boolean = False
    Friend PandaInstalled As Boolean = False
    Friend AviraInstalled As Boolean = False
    Friend Vba32Installed As Boolean = False
    Friend AVGInstalled As Boolean = False
    Friend VIPREInstalled As Boolean = False
    Friend VirusBusterInstalled As Boolean = False
    Friend MSSEInstalled As Boolean = False
    Friend SpybotInstalled As Boolean = False
    'download check
    Friend DownloadAsquared As Boolean = False
    Friend DownloadClamWin As Boolean = False
    Friend DownloadTrendMicro As Boolean = False
    Friend DownloadSophos As Boolean = False
    Friend DownloadVIPRE As Boolean = False
    Friend DownloadPanda As Boolean = False
    Friend DownloadAvira As Boolean = False
    Friend DownloadVba32 As Boolean = False
    Friend DownloadVirusBuster As Boolean = False
    Friend DownloadSpybot As Boolean = False
    'automation options
    Friend RunScans As Boolean = True
    ''' <summary>
    ''' By default RunScans, RunTemps, Removals and DownloadUpdateSignatures are on, while
    ''' RunCleanup, TaggedDriveSignatures and LocalDirectoriesSignatures are off.
    ''' </summary>
    Friend RunTemps As Boolean = True
    Friend RunCleanup As Boolean = False
    Friend Removals As Boolean = True
    Friend DownloadUpdateSignatures As Boolean = True
    Friend TaggedDriveSignatures As Boolean = False
    Friend LocalDirectoriesSignatures As Boolean = False
    'automation vars
    Friend tagged_drive As String = String.Empty
    'check- s  Choose which apps to download and configure
    Friend AsquaredCheck As Boolean = False
    ''' <summary>
    ''' The per-product run selections all start False. The Avira entry is named AviraAntivir here
    ''' and in the scan flags, unlike AviraInstalled and DownloadAvira.
    ''' </summary>
    Friend ClamWinCheck As Boolean = False
    Friend TrendMicroCheck As Boolean = False
    Friend VIPRECheck As Boolean = False
    Friend SophosCheck As Boolean = False
    Friend PandaCheck As Boolean = False
    Friend AviraAntivirCheck As Boolean = False
    Friend Vba32Check As Boolean = False
    Friend AVGCheck As Boolean = False
    Friend VirusBusterCheck As Boolean = False
    Friend MSSECheck As Boolean = False
    Friend SpybotCheck As Boolean = False
    '-scan options
    Friend AsquaredThorough As Boolean = False
    ''' <summary>
    ''' Products carry different scan-depth sets: Asquared and ClamWin have Thorough, Blended and
    ''' Min; VIPRE has Max, Thorough and Min; TrendMicro has Max, Thorough and Blended; MSSE and
    ''' Spybot have Thorough and Min; the rest have all four. All start False, so no depth is
    ''' preselected here.
    ''' </summary>
    Friend AsquaredBlended As Boolean = False
    Friend AsquaredMin As Boolean = False
    Friend ClamWinThorough As Boolean = False
    Friend ClamWinBlended As Boolean = False
    Friend ClamWinMin As Boolean = False
    Friend VIPREMax As Boolean = False
    Friend VIPREThorough As Boolean = False
    Friend VIPREMin As Boolean = False
    Friend TrendMicroMax As Boolean = False
    Friend TrendMicroThorough As Boolean = False
    Friend TrendMicroBlended As Boolean = False
    Friend SophosMax As Boolean = False
    Friend SophosThorough As Boolean = False
    Friend SophosBlended As Boolean = False
    Friend SophosMin As Boolean = False
    Friend PandaMax As Boolean = False
    Friend PandaThorough As Boolean = False
    Friend PandaBlended As Boolean = False
    Friend PandaMin As Boolean = False
    Friend AviraAntivirMax As Boolean = False
    Friend AviraAntivirThorough As Boolean = False
    Friend AviraAntivirBlended As Boolean = False
    Friend AviraAntivirMin As Boolean = False
    Friend Vba32Max As Boolean = False
    Friend Vba32Thorough As Boolean = False
    Friend Vba32Blended As Boolean = False
    Friend Vba32Min As Boolean = False
    Friend AVGMax As Boolean = False
    Friend AVGThorough As Boolean = False
    Friend AVGBlended As Boolean = False
    Friend AVGMin As Boolean = False
    Friend VirusBusterMax As Boolean = False
    Friend VirusBusterThorough As Boolean = False
    Friend VirusBusterBlended As Boolean = False
    Friend VirusBusterMin As Boolean = False
    Friend MSSEThorough As Boolean = False
    Friend MSSEMin As Boolean = False
    Friend SpybotThorough As Boolean = False
    Friend SpybotMin As Boolean = False

End Module
