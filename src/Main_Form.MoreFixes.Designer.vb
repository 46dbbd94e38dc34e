Partial Class Main_Form
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button64 As Button
    Friend WithEvents ResetWinUpdateQF As Button
    Friend WithEvents Button68 As Button
    Friend WithEvents ResetSettingsQF As Button
    Friend WithEvents Button72 As Button
    Friend WithEvents ResetFirewallQF As Button
    Friend WithEvents Button74 As Button
    Friend WithEvents ResetDefenderQF As Button
    Friend WithEvents Button66 As Button
    Friend WithEvents WindowsSandboxFailedToStart As Button
    Friend WithEvents Label43 As Label
    Friend WithEvents Button70 As Button
    Friend WithEvents WindowsUpdateSpecialError As Button
    Friend WithEvents Label73 As Label
    Friend WithEvents Button73 As Button
    Friend WithEvents TelnetIsNotRecognised As Button
    Friend WithEvents Label74 As Label
    Friend WithEvents Button75 As Button
    Friend WithEvents WslRegisterDistributionFailed As Button
    Friend WithEvents Label75 As Label
    Friend WithEvents Button76 As Button
    Friend WithEvents ResetSoftwareDistribution As Button
    Friend WithEvents SELREFEN_Logo As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents RecycleBinIsGreyedOut As Button
    Friend WithEvents Label76 As Label
    Friend WithEvents Button77 As Button
    Friend WithEvents Button78 As Button
    Friend WithEvents BatteryRemainingTime As Button
    Friend WithEvents Label77 As Label
    Friend WithEvents ResetThumbnailCache As Button
    Friend WithEvents Button80 As Button
    Friend WithEvents Labelxyz As Label
    Friend WithEvents ReRegisterAllDLLFiles As Button
    Friend WithEvents Button81 As Button
    Friend WithEvents Label78 As Label
    Friend WithEvents IssuesWithWindowsActivation As Button
    Friend WithEvents Button82 As Button
    Friend WithEvents Label79 As Label
    Friend WithEvents WindowsSavingJPGsDownloadedAsJFIFs As Button
    Friend WithEvents Button83 As Button
    Friend WithEvents Label48 As Label
    Friend WithEvents ResetVirtualMemoryOrPageFile As Button
    Friend WithEvents Button84 As Button
    Friend WithEvents Label80 As Label
    Friend WithEvents WindowsCantFindRegedit As Button
    Friend WithEvents Button85 As Button
    Friend WithEvents Label81 As Label

    Public Enum DeviceCap As Integer
        DRIVERVERSION = 0
        TECHNOLOGY = 2
        HORZSIZE = 4
        VERTSIZE = 6
        HORZRES = 8
        VERTRES = 10
        BITSPIXEL = 12
        PLANES = 14
        NUMBRUSHES = 16
        NUMPENS = 18
        NUMMARKERS = 20
        NUMFONTS = 22
        NUMCOLORS = 24
        PDEVICESIZE = 26
        CURVECAPS = 28
        LINECAPS = 30
        POLYGONALCAPS = 32
        TEXTCAPS = 34
        CLIPCAPS = 36
        RASTERCAPS = 38
        ASPECTX = 40
        ASPECTY = 42
        ASPECTXY = 44
        SHADEBLENDCAPS = 45
        LOGPIXELSX = 88
        LOGPIXELSY = 90
        SIZEPALETTE = 104
        NUMRESERVED = 106
        COLORRES = 108
        PHYSICALWIDTH = 110
        PHYSICALHEIGHT = 111
        PHYSICALOFFSETX = 112
        PHYSICALOFFSETY = 113
        SCALINGFACTORX = 114
        SCALINGFACTORY = 115
        VREFRESH = 116
        DESKTOPVERTRES = 117
        DESKTOPHORZRES = 118
        BLTALIGNMENT = 119
    End Enum
End Class
