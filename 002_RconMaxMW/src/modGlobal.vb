''' <summary>
''' The program's global settings, file names, web addresses and shared state, and the small helpers
''' that several forms and modules call.
''' </summary>
Partial Module modGlobal

    ''' <summary>
    ''' A single change tracker shared by every form; Reset_Data_Change_Flags clears all its flags
    ''' at once, and the gameplay tests read its MapRotationChanges flag to see when a rotation read
    ''' has settled.
    ''' </summary>
    Public Dc As New clsDataChange
    ''' <summary>
    ''' Loadout_Table builds each of these tables when the module is first touched, with server
    ''' codes in row 0 and combo names in row 1, in list order. The lookup functions build a fresh
    ''' table on every call, so editing these arrays does not change how Perk_Code, Weapon_Name_Prim
    ''' and the other lookups convert.
    ''' </summary>
    Public LoAssaultPrim(,) As String = Loadout_Table("assault")
    Public LoAssaultPrimAttch(,) As String = Loadout_Table("assault_attachment")
    Public LoSpecOpsPrim(,) As String = Loadout_Table("specops")
    Public LoSpecOpsPrimAttch(,) As String = Loadout_Table("specops_attachment")
    Public LoHeavyGunnerPrim(,) As String = Loadout_Table("heavygunner")
    Public LoHeavyGunnerPrimAttch(,) As String = Loadout_Table("heavygunner_attachment")
    Public LoDemolitionsPrim(,) As String = Loadout_Table("demolitions")
    Public LoDemolitionsPrimAttch(,) As String = Loadout_Table("demolitions_attachment")
    Public LoSniperPrim(,) As String = Loadout_Table("sniper")
    Public LoSniperPrimAttch(,) As String = Loadout_Table("sniper_attachment")
    Public LoSec(,) As String = Loadout_Table("secondary")
    Public LoSecAttch(,) As String = Loadout_Table("secondary_attachment")
    Public LoPerk1(,) As String = Loadout_Table("perk1")
    Public LoPerk2(,) As String = Loadout_Table("perk2")
    Public LoPerk3(,) As String = Loadout_Table("perk3")
    ''' <summary>
    ''' Normal box colour; the game mode send test expects an edited box to be back in this colour
    ''' once the send is done.
    ''' </summary>
    Public MyBackColour As Color = Color.White
    Public RegKeyPBucon As Microsoft.Win32.RegistryKey
    Public MyBackColourDataChange As Color = Color.Yellow
    Public RegKeyUpdates As Microsoft.Win32.RegistryKey
    Public RegKeySystem As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Array bounds are upper indexes, so this holds 4 rows by 21 columns; PBuconBadWords below
    ''' starts as 2 by 1 and PBuconGoodWords as a single element.
    ''' </summary>
    Public PBuconApprovedPlayers(3, 20) As Object
    Public PBuconBadWords(1, 0) As Object
    ''' <summary>
    ''' Opened when the module is first used: CreateSubKey opens HKEY_CURRENT_USER\RconMax(MW) or
    ''' creates it, writable either way. Assign_Vairables reads the game folder and program from it,
    ''' and the map announce settings live in its Maps subkey.
    ''' </summary>
    Public RegKeyAppRoot As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("RconMax(MW)")
    ''' <summary>
    ''' Eight canned messages in rows 0 to 7; Set_Up_Player_Messages puts column 0 of each row on
    ''' the matching Players tab button.
    ''' </summary>
    Public sPlayerMsg(7, 1) As String
    Public sPBuconFolder As String = ""
    Public dtPBucon As New DataTable
    Public RegKeyServer As Microsoft.Win32.RegistryKey
    Public sMyDocMaxFolder As String = ""
    Public sAutoRestartTime As String
    Public MyDataReader As OleDb.OleDbDataReader
    Public sUserLanguage As String
    Public PBuconGoodWords(0) As Object
    Public sPBuconDelim As String
    Public sPBuconRowFilter As String
    Public iPBuconProcessID As Integer
    Public sRconMAXWebAddress As String
    Public bAdminOutputToFile As Boolean
    Public iAmConnected As Integer
    Public sSystemKey As String
    Public bRegKeyOK As Boolean
    Public dtPBuconPlayer As New DataTable
    Public iUpdateFrequency As Integer
    Public RegKeyServerList As Microsoft.Win32.RegistryKey
    Public sPBuconKickReasonMessage As String
    Public dFileDataRow As Double
    Public dtApprovedPlayers As New DataTable
    Public MyToolTip As New ToolTip
    Public RegKeyMaps As Microsoft.Win32.RegistryKey
    Public sServerIP As String
    Public sServerPort As String
    Public bPBuconArchiveChat As Boolean
    Public bPBuconAutoKick As Boolean
    Public bPBuconAutoWarn As Boolean
    Public iPBUCONReadFreq As Integer
    Public sAppPriority As String
    ''' <summary>
    ''' Shown until Assign_Vairables replaces it with the first three parts of the assembly version.
    ''' </summary>
    Public sAppVer As String = "1.0.0"
    Public sArchiveFile As String
    Public sPBuconKickType As String
    Public sPBuconWarningMessage As String
    Public sPBuconWelcomeMessage As String
    Public sWordFileBad As String
    Public sWordFileGood As String
    Public bAdminMessages As Boolean
    Public bPBuconExactMatchGoodWords As Boolean
    Public bPBuconGreetPlayers As Boolean
    Public bPBuconInstantBan As Boolean
    Public bPBuconInstantKick As Boolean
    Public bPBuconInstantTempBan As Boolean
    Public bPbUconScreenshotMessage As Boolean
    Public bPBuconWarnOnly As Boolean
    Public iPBuconKickAt As Integer
    Public sPBHighLightPlayer As String
    Public bAutoRestartEnabled As Boolean
    Public bFtpHideFiles As Boolean
    Public bNextMapAnnounce As Boolean
    Public bPBuconAutoClose As Boolean
    Public bPBuconRemoveSpaces As Boolean
    Public bPBuconShowLICENSE As Boolean
    Public bPlayerDataFound As Boolean
    Public iPBuconWarnAt As Integer
    Public RawPlayerArray() As String
    Public sAdminOutputFileName As String
    Public sAppPath As String = ""
    Public sNextMapGameType As String
    Public sNextMapMapName As String
    Public sPBuconFinalWarningMessage As String
    Public bMessageEditMode As Boolean
    Public dPBuconDeleteLast As Date
    Public dUpdateNextCheck As Date
    Public iNextMapAnnounceFreq As Integer
    Public MyCommand As OleDb.OleDbCommand
    Public sLocalFolderForServer As String
    Public sNextMapRotationCurrent As String
    Public sServerRcon As String
    Public sSponsor1WebAddress As String
    Public sStatsFile As String
    Public sUserMap As String = ""
    Public sUserMapFolder As String = ""
    Public bManualMessage As Boolean
    ''' <summary>
    ''' Reset_System returns it to this starting value along with the other player-data flags.
    ''' </summary>
    Public bPlayerFirstNewRow As Boolean = True
    Public dcApprovedPlayersEnabled As New DataColumn
    Public dcPBuconPlayerC1 As New DataColumn
    Public dcPBuconPlayerC2 As New DataColumn
    Public dcPBuconPlayerC3 As New DataColumn
    Public iInvalidPassword As Integer
    Public sCOD4Path As String = "xx"
    Public sNextMapRotationFull As String
    Public sUpdateInfoDestFile As String
    Public bAdminOutputToFileFirstTime As Boolean = True
    Public bFirstConnect As Boolean = True
    Public bPBuconRemoveDupLetters As Boolean
    Public bPlayerAvgPingFirstRun As Boolean = True
    Public bShowBallonTip As Boolean
    Public bUseMessageSeperator As Boolean = True
    Public dcApprovedPlayersGUID As New DataColumn
    Public dcApprovedPlayersName As New DataColumn
    Public dcApprovedPlayersNo As New DataColumn
    Public dcPBuconC1 As New DataColumn
    Public dcPBuconC2 As New DataColumn
    Public dcPBuconC3 As New DataColumn
    Public dcPBuconC4 As New DataColumn
    Public dcPBuconC5 As New DataColumn
    Public dcPBuconC6 As New DataColumn
    Public dcPBuconC7 As New DataColumn
    Public dcPBuconPlayerC4 As New DataColumn
    Public dcPBuconPlayerC5 As New DataColumn
    Public dcPBuconPlayerC6 As New DataColumn
    Public iPBuconMaxChatRows As Integer = 500
    Public MyConnection As OleDb.OleDbConnection
    Public sDBverCheck As String
    Public sFTPServerType As String = "UNIX"
    Public sLocalFtpForServer As String
    Public sRconMAXDonationsWebAddress As String
    Public sServerName As String
    Public sSponsor2Text As String
    Public sSponsor3Text As String
    Public sSystemID As String
    Public bAutoStartLCM As Boolean
    Public bAutoStartMessages As Boolean
    Public bPlayerDataReadyToProcess As Boolean
    Public bShowSplash As Boolean = True
    Public dLastMessageTime As Date
    Public dNextMapLastAnnounced As Date
    Public iAdvertFrequency As Integer = 180
    Public iUseAdvert As Integer = 1
    Public sCOD4Exe As String = "xx"
    Public sFTPAddress As String
    Public sFTPAllowedTextFiles As String
    Public sFtpDupmFileName As String
    Public sFTPPassword As String
    Public sFTPUserName As String
    Public sPlayerCaption As String
    Public sRconMAXUpdates As String
    Public sRconMAXWikiAddress As String
    Public sRemoteUpdatePath As String
    Public sSponsor1Text As String
    Public sSponsor2WebAddress As String
    Public sSponsor3WebAddress As String
    Public sUpdateInfoSourceFile As String

    ''' <summary>
    ''' Sets the folders, file names and web addresses. The install folder holds the data file, the
    ''' user map file and the pbucon folder that the start copies into the user folder.
    ''' </summary>
    Public Sub Assign_Vairables()
        sAppVer = My.Application.Info.Version.ToString(3)
        ' StartupPath has no closing separator, so one is added here and install files are named
        ' by plain concatenation onto sAppPath.
        sAppPath = Application.StartupPath & "\"
        ' The user folders end in the system's separator: their files go on other programs' command
        ' lines (editor, game server), where Mono reads a backslash as an escape and drops it.
        Dim cSep As Char = IO.Path.DirectorySeparatorChar
        ' Every user file path below is built on this folder, which ends in the separator; with
        ' documents at D:\Docs on Windows the result is D:\Docs\RconMax(MW)\.
        sMyDocMaxFolder = My.Computer.FileSystem.SpecialDirectories.MyDocuments & cSep & "RconMax(MW)" & cSep
        sPBuconFolder = sMyDocMaxFolder & "pbucon" & cSep
        ' Only a bare file name; callers join it to sMyDocMaxFolder, as the map list test does.
        sUserMap = "usermaps.txt"
        sUserMapFolder = sMyDocMaxFolder & "usermappics" & cSep
        sLocalFolderForServer = sMyDocMaxFolder
        sLocalFtpForServer = ""
        sWordFileBad = sMyDocMaxFolder & "badwords.txt"
        sWordFileGood = sMyDocMaxFolder & "goodwords.txt"
        sFtpDupmFileName = "ftpdump.txt"
        ' Space-separated list of extensions, without dots.
        sFTPAllowedTextFiles = "cfg txt log ini htm"
        sUpdateInfoSourceFile = "rconmaxmw.txt"
        sUpdateInfoDestFile = "updateinfo.txt"
        sRconMAXWebAddress = "http://www.servertools.example/"
        sRemoteUpdatePath = "http://www.updates.example/"
        ' The site address ends in a slash, so the downloads, wiki and donate addresses join
        ' without adding one.
        sRconMAXUpdates = sRconMAXWebAddress & "downloads/"
        sRconMAXWikiAddress = sRconMAXWebAddress & "wiki/"
        sRconMAXDonationsWebAddress = sRconMAXWebAddress & "donate/"
        sSponsor1Text = "Sponsor 1"
        sSponsor1WebAddress = "http://www.sponsor1.example/"
        sSponsor2Text = "Sponsor 2"
        sSponsor2WebAddress = "http://www.sponsor2.example/"
        sSponsor3Text = "Sponsor 3"
        sSponsor3WebAddress = "http://www.sponsor3.example/"
        sSystemID = MakeSystemID(True)
        ' The game's install folder (with its closing separator) and program, kept in the program's
        ' registry root; "xx" while unset, which disables the game menus and the local server start.
        sCOD4Path = RegKeyAppRoot.GetValue("COD4 Path", "xx")
        ' Both values go into Launch_Server's file name by concatenation, so a stored path without
        ' its closing separator would name the wrong file.
        sCOD4Exe = RegKeyAppRoot.GetValue("COD4 Exe", "xx")
    End Sub

    ''' <summary>
    ''' Reads the eight canned player messages and puts their captions on the Players tab buttons.
    ''' </summary>
    Public Sub Set_Up_Player_Messages()
        Dim i As Integer
        ' Index i of this array is button i + 1, matching row i of sPlayerMsg.
        Dim cmdButtons() As Button = {frmRconMax.cmdPlayerMsg1, frmRconMax.cmdPlayerMsg2, frmRconMax.cmdPlayerMsg3, frmRconMax.cmdPlayerMsg4, _
                                      frmRconMax.cmdPlayerMsg5, frmRconMax.cmdPlayerMsg6, frmRconMax.cmdPlayerMsg7, frmRconMax.cmdPlayerMsg8}
        ' Runs before the loop because the captions are read from sPlayerMsg only afterwards;
        ' whatever column 0 holds at that point becomes the button text, an empty string included.
        modDatabase.Get_Player_Message()
        ' Fixed at 0 to 7: the eight buttons and the eight rows of sPlayerMsg line up one to one,
        ' so adding a message means widening both.
        For i = 0 To 7
            cmdButtons(i).Text = sPlayerMsg(i, 0)
        Next
    End Sub

    ''' <summary>
    ''' Marks every server setting as unchanged.
    ''' </summary>
    Public Sub Reset_Data_Change_Flags()
        Dc.ResetAll()
    End Sub

    ''' <summary>
    ''' Drops the player data received so far, so the next status reply starts a fresh list.
    ''' </summary>
    Public Sub Reset_System()
        ' The three flags and the raw array are reset as a group, back to their declared starting
        ' values (bPlayerFirstNewRow starts True).
        bPlayerDataFound = False
        bPlayerDataReadyToProcess = False
        bPlayerFirstNewRow = True
        ' Set to Nothing rather than an empty array, so code that reads it afterwards has to test
        ' for Nothing before using its length.
        RawPlayerArray = Nothing
    End Sub

    ''' <summary>
    ''' Starts the game's program (the dedicated server, or the client from the game menus) from its
    ''' install folder with the given command line.
    ''' </summary>
    Public Sub Launch_Server(ByVal sCommandLine As String)
        ' The program path is plain concatenation: a folder of C:\Games\ and a program of
        ' server.exe give C:\Games\server.exe, and sCommandLine is passed as the arguments.
        Dim oStart As New ProcessStartInfo(sCOD4Path & sCOD4Exe, sCommandLine)
        ' The started program then resolves its relative paths against its install folder instead
        ' of this program's current folder.
        oStart.WorkingDirectory = sCOD4Path
        ' Nothing here catches a failure to start, such as a missing file, so the Win32Exception
        ' reaches the caller.
        Process.Start(oStart)
    End Sub

End Module
