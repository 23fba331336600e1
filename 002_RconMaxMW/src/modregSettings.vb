Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Module modregSettings


    ''' <summary>
    ''' Must run before every other routine here. It sets RegKeyAppRoot under HKEY_CURRENT_USER,
    ''' which all of them use, and CreateSubKey opens the key if it already exists.
    ''' </summary>
    Public Sub Create_Reg_App_Setttings()
        ' Create the Application Root Key
        RegKeyAppRoot = Registry.CurrentUser.CreateSubKey("RconMax(MW)")

        ' Get the language used by this user
        sUserLanguage = RegKeyAppRoot.GetValue("MyLanguage")
        ' Insure that the language key is the correct format
        If sUserLanguage = vbNullString Or sUserLanguage = "" Then
            ' Force to English
            sUserLanguage = "English"
            ' A missing value comes back as Nothing, which equals both vbNullString and "". The
            ' English default is written back so later starts read it directly.
            RegKeyAppRoot.SetValue("MyLanguage", sUserLanguage)
        End If

        ' Set the lanuguage combo box.
        frmRconMax.cbLanguageSelect.Text = sUserLanguage

    End Sub
    ''' <summary>
    ''' Saves the main form's state, position and size under the "Window" subkey. Only a normal
    ''' window keeps its actual position and size.
    ''' </summary>
    Public Sub Reg_Save_Window_Settings()
        ' Purpose : This function saves the windows settings
        '           and routes control from normal
        '           to minimized
        Dim [sTop] As String
        Dim sLeft As String
        Dim sState As String
        Dim sHeight As String
        Dim sWidth As String
        Dim sMyString As String = ""

        ' Set the registry key for the State section
        RegKeySystem = RegKeyAppRoot.CreateSubKey("Window")

        ' Get the minimum window size
        Dim SZ As Size = New Size(frmRconMax.MinimumSize)

        ' WindowState is an enum, so under Option Strict Off UCase turns it into its number as
        ' text: "0" for Normal, "1" for Minimized, "2" for Maximized. The Case labels below match
        ' those digits, not state names.
        sState = UCase(frmRconMax.WindowState)
        [sTop] = "0"
        sLeft = "0"
        sHeight = SZ.Height
        sWidth = SZ.Width

        Select Case sState
            Case "0"
                [sTop] = frmRconMax.Top
                sLeft = frmRconMax.Left

                ' Save the actual window real estate size
                SZ = frmRconMax.Size
                sHeight = SZ.Height
                sWidth = SZ.Width

                ' Save the settigns
                RegKeySystem.SetValue("State", sState)
                RegKeySystem.SetValue("Top", [sTop])
                RegKeySystem.SetValue("Left", sLeft)
                RegKeySystem.SetValue("Height", sHeight)
                RegKeySystem.SetValue("Width", sWidth)

            ' A maximized window does not keep its real position and size. The origin and minimum
            ' size are stored, so restoring down after the next start lands on those values.
            Case "2"
                ' Save the settigns
                RegKeySystem.SetValue("State", sState)
                RegKeySystem.SetValue("Top", [sTop])
                RegKeySystem.SetValue("Left", sLeft)
                RegKeySystem.SetValue("Height", sHeight)
                RegKeySystem.SetValue("Width", sWidth)

            ' A minimized window is saved as State "0", with position 0,0 and the form's minimum
            ' size. The next start then opens a normal window at the origin instead of a minimized
            ' one.
            Case "1"
                RegKeySystem.SetValue("State", "0")
                RegKeySystem.SetValue("Top", [sTop])
                RegKeySystem.SetValue("Left", sLeft)
                RegKeySystem.SetValue("Height", sHeight)
                RegKeySystem.SetValue("Width", sWidth)
        End Select

    End Sub

    ''' <summary>
    ''' Missing values are written back with their defaults. Stored text is converted implicitly
    ''' when assigned to Top, Left and Size, so a non-numeric value raises InvalidCastException.
    ''' </summary>
    Public Sub Reg_Get_Window_Settings()
        '----------------------------------------------------------------
        ' Purpose : Retrieves the window settings from the registry
        '----------------------------------------------------------------
        Dim sMyString As String
        ' SZ starts as the form's minimum size, so a missing Height or Width falls back to that
        ' minimum.
        Dim SZ As Size = New Size(frmRconMax.MinimumSize)

        ' Set the registry key for the State section
        RegKeySystem = RegKeyAppRoot.CreateSubKey("Window")

        ' ****************************************************************
        ' TOP
        ' ****************************************************************
        sMyString = RegKeySystem.GetValue("Top")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeySystem.SetValue("Top", sMyString)
        End If

        ' Set the window top coordinate
        frmRconMax.Top = sMyString

        ' ****************************************************************
        ' LEFT
        ' ****************************************************************
        sMyString = RegKeySystem.GetValue("Left")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeySystem.SetValue("Left", sMyString)
        End If

        ' Set the window left coordinate
        frmRconMax.Left = sMyString

        ' ****************************************************************
        ' HEIGHT
        ' ****************************************************************
        sMyString = RegKeySystem.GetValue("Height")
        If sMyString Is Nothing Then
            sMyString = SZ.Height
            RegKeySystem.SetValue("Height", sMyString)
        End If

        ' Set the window height
        SZ.Height = sMyString


        ' ****************************************************************
        ' WIDTH
        ' ****************************************************************
        sMyString = RegKeySystem.GetValue("Width")
        If sMyString Is Nothing Then
            sMyString = SZ.Width
            RegKeySystem.SetValue("Width", sMyString)
        End If

        ' Set the window width
        SZ.Width = sMyString
        ' Size is applied before WindowState is set below, so a window loaded as maximized keeps
        ' this size as its restore size.
        frmRconMax.Size = SZ

        ' ****************************************************************
        ' WINDOW STATE
        ' ****************************************************************
        sMyString = RegKeySystem.GetValue("State")

        If sMyString Is Nothing Then
            sMyString = "NORMAL"
            RegKeySystem.SetValue("State", sMyString)
        End If

        ' Only "2" means maximized. The "NORMAL" default written above, and any other text, give a
        ' normal window.
        Select Case UCase(sMyString)
            Case "2"
                ' MAXIMIZED
                frmRconMax.WindowState = FormWindowState.Maximized
            Case Else
                'NORMAL
                frmRconMax.WindowState = FormWindowState.Normal
        End Select

    End Sub
    Public Sub Reg_Save_System_Settings()
        Dim sMyString As String = ""

        ' -----------------------------------------------------------------------------------------
        ' SETTTING SYSTEM SECTION OF REGISTRY
        ' -----------------------------------------------------------------------------------------

        ' Set the REGISTRY KEY FOR THE SYSTEM SECTION
        RegKeySystem = RegKeyAppRoot.CreateSubKey("System")
        RegKeySystem.SetValue("Priority", sAppPriority)
        RegKeySystem.SetValue("Reg Key", sSystemKey)

        ' Auto Restart
        If bAutoRestartEnabled Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        ' Stored as "1" or "0". The loader treats anything but "0" as enabled.
        RegKeySystem.SetValue("Auto Restart Enabled", sMyString)
        RegKeySystem.SetValue("Auto Restart Time", sAutoRestartTime)
    End Sub
    ''' <summary>
    ''' Loads priority, system key and auto-restart settings, writing any missing or empty value
    ''' back with its default.
    ''' </summary>
    Public Sub Reg_Get_System_Settings()
        Dim sMyString As String = ""

        ' -----------------------------------------------------------------------------------------
        ' GETTING SYSTEM SECTION OF REGISTRY
        ' -----------------------------------------------------------------------------------------

        ' Get the REGISTRY KEY FOR THE SYSTEM SECTION
        RegKeySystem = RegKeyAppRoot.CreateSubKey("System")

        ' Get the priority for this application
        sMyString = RegKeySystem.GetValue("Priority")
        If sMyString Is Nothing Then
            sMyString = "Normal"
            RegKeySystem.SetValue("Priority", sMyString)
        End If
        sAppPriority = sMyString

        ' Get the system key for this application
        sMyString = RegKeySystem.GetValue("Reg Key")
        ' The same value name as in Reg_Save_System_Settings: under Mono registry value names
        ' are case-sensitive.
        If sMyString Is Nothing Or sMyString = "" Then
            sMyString = "000000000000000000000000000000000000"
            RegKeySystem.SetValue("Reg Key", sMyString)
        End If
        sSystemKey = sMyString

        ' Get the auto restartsystem key for this application
        sMyString = RegKeySystem.GetValue("Auto Restart Enabled")
        ' In VB a Nothing string compares equal to "", so this test catches a missing value as
        ' well as an empty one. Or evaluates both sides without error.
        If sMyString Is Nothing Or sMyString = "" Then
            sMyString = "0"
            RegKeySystem.SetValue("Auto Restart Enabled", sMyString)
        End If
        ' Any stored text other than "0" enables auto restart. Elsewhere in this module only "1"
        ' counts as on.
        If sMyString = "0" Then
            bAutoRestartEnabled = False
        Else
            bAutoRestartEnabled = True
        End If

        sMyString = RegKeySystem.GetValue("Auto Restart Time")
        If sMyString Is Nothing Or sMyString = "" Then
            ' This default is stored and kept as text; it is not parsed here.
            sMyString = "20000101235959"
            RegKeySystem.SetValue("Auto Restart Time", sMyString)
        End If
        sAutoRestartTime = sMyString
    End Sub
    ''' <summary>
    ''' Each permission checkbox is stored as "1" or "0". Reg_Get_Remote_Admin treats only "1" as
    ''' allowed.
    ''' </summary>
    Public Sub Reg_Save_Remote_Admin()
        Dim sMyString As String = ""

        ' START ACCESS REGISTRY KEY
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("Remote Admin")

        '  Remote Admin Access Section
        ' FLAG as to whether the remote admin queries will be answered
        If frmRconMax.chkRemoteAdminAllow.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Remote Admin", sMyString)

        ' FLAG as to whether the remote admin QB !b, Ban abilities
        If frmRconMax.chkRemoteAdminAllowBan.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Ban", sMyString)

        ' FLAG as to whether the remote admin QB !c, Change Gametype abilities
        If frmRconMax.chkRemoteAdminAllowChangeGameType.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Change Game Type", sMyString)

        ' FLAG as to whether the remote admin QB !k, Change Kill Cam abilities
        If frmRconMax.chkRemoteAdminAllowChangeKillCam.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Change Kill Cam", sMyString)

        ' FLAG as to whether the remote admin QB !r, Fast Restart abilities
        If frmRconMax.chkRemoteAdminAllowFastRestart.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Fast Restart", sMyString)

        ' FLAG as to whether the remote admin QB !r, Kick abilities
        If frmRconMax.chkRemoteAdminAllowKick.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Kick", sMyString)

        ' FLAG as to whether the remote admin QB !n, Next Map abilities
        If frmRconMax.chkRemoteAdminAllowNextmap.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Next Map", sMyString)

        ' FLAG as to whether the remote admin QB !t, Temp Ban abilities
        If frmRconMax.chkRemoteAdminAllowTempBan.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Temp Ban", sMyString)

        ' FLAG as to whether the remote admin QB !i, Callmap abilities
        If frmRconMax.chkRemoteAdminAllowCallMap.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyPBucon.SetValue("Allow Call Map", sMyString)

    End Sub

    Public Sub Reg_Get_Remote_Admin()
        Dim sMyString As String = ""

        ' START ACCESS REGISTRY KEY
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("Remote Admin")

        ' FLAG as to whether the remote admin queries will be answered
        sMyString = RegKeyPBucon.GetValue("Allow Remote Admin")
        ' A missing flag is written as "0", so every remote-admin permission starts denied. Only
        ' "1" checks a box.
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Remote Admin", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllow.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllow.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !b, Ban abilities
        sMyString = RegKeyPBucon.GetValue("Allow Ban")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Ban", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowBan.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowBan.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !c, Change Gametype abilities
        sMyString = RegKeyPBucon.GetValue("Allow Change Game Type")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Change Game Type", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowChangeGameType.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowChangeGameType.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !k, Change Kill Cam abilities
        sMyString = RegKeyPBucon.GetValue("Allow Change Kill Cam")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Change Kill Cam", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowChangeKillCam.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowChangeKillCam.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !r, Fast Restart abilities
        sMyString = RegKeyPBucon.GetValue("Allow Fast Restart")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Fast Restart", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowFastRestart.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowFastRestart.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !r, Kick abilities
        sMyString = RegKeyPBucon.GetValue("Allow Kick")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Kick", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowKick.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowKick.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !n, Next Map abilities
        sMyString = RegKeyPBucon.GetValue("Allow Next Map")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Next Map", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowNextmap.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowNextmap.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !t, Temp Ban abilities
        sMyString = RegKeyPBucon.GetValue("Allow Temp Ban")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Temp Ban", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowTempBan.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowTempBan.Checked = False
        End If

        ' FLAG as to whether the remote admin QB !i, Call Map abilities
        sMyString = RegKeyPBucon.GetValue("Allow Call Map")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Allow Call Map", sMyString)
        End If
        If sMyString = "1" Then
            frmRconMax.chkRemoteAdminAllowCallMap.Checked = True
        Else
            frmRconMax.chkRemoteAdminAllowCallMap.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Stores the announce frequency as text and the announce flag as "1" or "0".
    ''' </summary>
    Public Sub Reg_Save_Maps()
        Dim sMyString As String = ""


        ' START ACCESS REGISTRY KEY
        RegKeyMaps = RegKeyAppRoot.CreateSubKey("Maps")

        ' How often do we announce the next map
        sMyString = iNextMapAnnounceFreq
        RegKeyMaps.SetValue("Announce Freq", sMyString)

        ' FLAG for announcing NEXT MAP
        If Not bNextMapAnnounce Then
            sMyString = "0"
        Else
            sMyString = "1"
        End If
        RegKeyMaps.SetValue("Announce Map", sMyString)
    End Sub
    Public Sub Reg_Get_Maps()
        Dim sMyString As String = ""

        ' START ACCESS REGISTRY KEY
        RegKeyMaps = RegKeyAppRoot.CreateSubKey("Maps")

        ' How often do we announce the next map

        sMyString = RegKeyMaps.GetValue("Announce Freq")
        If sMyString Is Nothing Then
            ' The default is stored as text. The assignment below converts it implicitly, so a
            ' non-numeric stored value raises InvalidCastException.
            sMyString = "180"
            RegKeyMaps.SetValue("Announce Freq", sMyString)
        End If
        iNextMapAnnounceFreq = sMyString


        ' FLAG for announcing NEXT MAP
        sMyString = RegKeyMaps.GetValue("Announce Map")
        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyMaps.SetValue("Announce Map", sMyString)
        End If
        If sMyString = "1" Then
            bNextMapAnnounce = True
        Else
            bNextMapAnnounce = False
        End If
    End Sub
    Public Sub Reg_Save_Aproved_Players()
        Dim icount As Integer
        Dim sTemp As String = ""


        ' ----------------------------------------
        ' Save the approved players section
        ' ----------------------------------------
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("Approved Players")

        ' Slots run from 1 to 20. Column 1 holds the GUID, column 2 the player name, column 3 the
        ' approved field.
        For icount = 1 To 20
            ' Save the GUID field to the registry
            sTemp = PBuconApprovedPlayers(1, icount)
            ' RegistryKey.SetValue rejects Nothing, so unset fields are written as empty strings.
            If sTemp Is Nothing Then sTemp = ""
            RegKeyPBucon.SetValue("p" & icount & "guid", sTemp)

            ' Save the PLAYER NAME field to the registry
            sTemp = PBuconApprovedPlayers(2, icount)
            If sTemp Is Nothing Then sTemp = ""
            RegKeyPBucon.SetValue("p" & icount & "name", sTemp)

            ' Save the APPROVED field to the registry
            sTemp = PBuconApprovedPlayers(3, icount)
            If sTemp Is Nothing Then sTemp = ""
            RegKeyPBucon.SetValue("p" & icount & "enabled", sTemp)
        Next
    End Sub

    ''' <summary>
    ''' Reads 20 player slots from values named p1guid, p1name, p1enabled and so on through p20.
    ''' Each missing value is created empty.
    ''' </summary>
    Public Sub Reg_Get_Aproved_Players()
        Dim icount As Integer
        Dim sTemp As String = ""

        ' ----------------------------------------
        ' GET THE APPROVED PLAYERS SECTION
        ' ----------------------------------------
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("Approved Players")

        For icount = 1 To 20

            ' Kept it an array to allow for future upgrade to more players
            PBuconApprovedPlayers(0, icount) = icount


            ' Get the GUID field from the registry
            sTemp = RegKeyPBucon.GetValue("p" & icount & "guid")
            If sTemp Is Nothing Then
                sTemp = ""
                RegKeyPBucon.SetValue("p" & icount & "guid", sTemp)
            End If
            ' An empty stored field leaves the array entry unchanged, so blank slots never
            ' overwrite values already in memory.
            If Not sTemp = "" Then
                PBuconApprovedPlayers(1, icount) = sTemp
            End If

            ' Get the PLAYER NAME field from the registry
            sTemp = RegKeyPBucon.GetValue("p" & icount & "name")
            If sTemp Is Nothing Then
                sTemp = ""
                RegKeyPBucon.SetValue("p" & icount & "name", sTemp)
            End If
            If Not sTemp = "" Then
                PBuconApprovedPlayers(2, icount) = sTemp
            End If

            ' Get the APPROVED field from the registry
            sTemp = RegKeyPBucon.GetValue("p" & icount & "enabled")
            If sTemp Is Nothing Then
                sTemp = ""
                RegKeyPBucon.SetValue("p" & icount & "enabled", sTemp)
            End If
            If Not sTemp = "" Then
                PBuconApprovedPlayers(3, icount) = sTemp
            End If

        Next

    End Sub
    Public Sub Reg_Save_Commands()
        Dim icount As Integer
        Dim myAutoCompleteStringCollection As System.Collections.ArrayList
        Dim sCommand As String
        Dim sMyString As String = ""

        ' ----------------------------------------
        ' Save the Recent Commands section
        ' ----------------------------------------
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("Recent Commands")

        '  Reload the autocomplete string collection
        sCommand = ""
        myAutoCompleteStringCollection = New System.Collections.ArrayList
        ' Only the first 20 autocomplete entries are considered. This matches the 20 slots, c0 to
        ' c19, that Reg_Get_Commands reads back.
        For icount = 0 To frmRconMax.txtSendCommand.AutoCompleteCustomSource.Count - 1
            If icount < 20 Then
                sCommand = frmRconMax.txtSendCommand.AutoCompleteCustomSource.Item(icount)
                ' Duplicates are dropped, so fewer than 20 values may be written.
                ' ArrayList.Contains compares text case-sensitively.
                If Not myAutoCompleteStringCollection.Contains(sCommand) Then
                    myAutoCompleteStringCollection.Add(sCommand)
                End If
            End If

        Next
        For icount = 0 To myAutoCompleteStringCollection.Count - 1
            sMyString = myAutoCompleteStringCollection.Item(icount)
            ' Values are numbered from c0 in deduplicated order, not by their original positions.
            RegKeyPBucon.SetValue("c" & icount, sMyString)
        Next
        For icount = myAutoCompleteStringCollection.Count To 19
            RegKeyPBucon.SetValue("c" & icount, "")
        Next
    End Sub
    Public Sub Reg_Get_Commands()
        Dim icount As Integer
        Dim sMyString As String = ""

        ' ----------------------------------------
        ' Get the Recent Commands section
        ' ----------------------------------------
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("Recent Commands")

        ' All 20 slots are read, and each missing one is created empty.
        For icount = 0 To 19
            sMyString = RegKeyPBucon.GetValue("c" & icount)
            If sMyString Is Nothing Then
                sMyString = ""
                RegKeyPBucon.SetValue("c" & icount, sMyString)
            End If

            ' Empty slots are skipped, so blank entries never reach the autocomplete list.
            If Not sMyString = "" Then
                frmRconMax.AutoCompleteForSendCommand.Add(sMyString)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Saves one PBucon setting, chosen by sField. The name must match a Case exactly, including
    ''' letter case; an unknown name writes nothing. Flags are stored as "1" or "0" to match the "1"
    ''' test in Reg_Get_PBUCN_Info.
    ''' </summary>
    Public Sub Reg_Set_PBUCON_Info(ByVal sField As String)
        Dim sMyString As String = ""

        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("PBucon")

        Select Case sField
            Case "IP"
                sMyString = frmRconMax.txtMyIP.Text
                RegKeyPBucon.SetValue("My IP", sMyString)
            Case "PORT"
                sMyString = frmRconMax.txtMyPort.Text
                RegKeyPBucon.SetValue("My Port", sMyString)
            Case "ReadFreq"
                ' The integer is converted to text, so the value is stored as a string, not a
                ' DWORD.
                sMyString = iPBUCONReadFreq
                RegKeyPBucon.SetValue("Log Read Freq", sMyString)
            Case "ShowLicense"
                If Not bPBuconShowLICENSE Then
                    sMyString = "0"
                Else
                    sMyString = "1"
                End If
                RegKeyPBucon.SetValue("Show License", sMyString)
            Case "CloseOnExit"
                If bPBuconAutoClose Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Close On Exit", sMyString)
            Case "AutoScroll"
                If frmRconMax.menuPbuconAutoScrole.Checked Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Auto Scroll", sMyString)
            Case "SaveStats"
                If frmRconMax.menuPbuconSaveStats.Checked Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Save Stats", sMyString)
            Case "ShowJoinLeave"
                If frmRconMax.menuPbuconShowJoinLeave.Checked Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Show Join Leave", sMyString)
            Case "WelcomePlayer"
                If bPBuconGreetPlayers Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Welcome Player", sMyString)
            Case "AutoWarn"
                If bPBuconAutoWarn Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Auto Warn", sMyString)
            Case "AutoBan"
                ' The "Auto Ban" value holds bPBuconAutoKick. Reg_Get_PBUCN_Info reads it back
                ' into the same variable.
                If bPBuconAutoKick Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Auto Ban", sMyString)
            Case "ShowQuickMessage"
                If frmRconMax.menuPbuconShowQuickMsg.Checked Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Show Quick Message", sMyString)
            Case "WarnAt"
                sMyString = iPBuconWarnAt
                RegKeyPBucon.SetValue("Warn At", sMyString)
            Case "KickAt"
                sMyString = iPBuconKickAt
                RegKeyPBucon.SetValue("Kick At", sMyString)
            Case "KickType"
                sMyString = sPBuconKickType
                RegKeyPBucon.SetValue("Kick Type", sMyString)
            Case "WelcomeMessage"
                sMyString = sPBuconWelcomeMessage
                RegKeyPBucon.SetValue("Welcome Message", sMyString)
            Case "WarningMessage"
                sMyString = sPBuconWarningMessage
                RegKeyPBucon.SetValue("Warning Message", sMyString)
            Case "FinalWarningMessage"
                sMyString = sPBuconFinalWarningMessage
                RegKeyPBucon.SetValue("Final Warning Message", sMyString)
            Case "KickReasonMessage"
                sMyString = sPBuconKickReasonMessage
                RegKeyPBucon.SetValue("Kick Reason Message", sMyString)
            Case "RemoveSpaces"
                If frmBannedWords.chkPBuconRemoveSpaces.Checked Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Remove Spaces", sMyString)
            Case "AutoCheckIP"
                If frmRconMax.menuPbuconAutoCheckIP.Checked Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Auto Check IP", sMyString)
            Case "AutoArchive"
                If bPBuconArchiveChat Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Auto Archive", sMyString)
            Case "ArchiveDelim"
                sMyString = sPBuconDelim
                RegKeyPBucon.SetValue("Archive Delimit", sMyString)
            Case "WarnOnly"
                If bPBuconWarnOnly Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Warn Only", sMyString)
            Case "InstantKick"
                If bPBuconInstantKick Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Instant Kick", sMyString)
            Case "InstantBan"
                If bPBuconInstantBan Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Instant Ban", sMyString)
            Case "InstantTempBan"
                If bPBuconInstantTempBan Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Instant Temp Ban", sMyString)
            Case "ExactMatchGoodWords"
                If bPBuconExactMatchGoodWords Then
                    sMyString = CStr(1)
                Else
                    sMyString = CStr(0)
                End If
                RegKeyPBucon.SetValue("Exact Match Good Words", sMyString)
            Case "ScreenshotMessage"
                If bPbUconScreenshotMessage Then
                    sMyString = CStr(1)
                Else
                    sMyString = CStr(0)
                End If
                RegKeyPBucon.SetValue("Screenshot Message", sMyString)
        End Select

    End Sub
    ''' <summary>
    ''' A missing value defaults to "1", which means hidden. CDbl also counts "1.0" as on, and
    ''' non-numeric text raises InvalidCastException.
    ''' </summary>
    Public Sub Reg_Get_FTP_Info()
        Dim sMyString As String = ""
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("FTP")

        sMyString = RegKeyPBucon.GetValue("Hide Files")
        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Hide Files", sMyString)
        End If
        If CDbl(sMyString) = 1 Then
            bFtpHideFiles = True
        Else
            bFtpHideFiles = False
        End If
    End Sub
    ''' <summary>
    ''' Only "HideFiles" is handled; any other field name writes nothing.
    ''' </summary>
    Public Sub Reg_Set_FTP_Info(ByVal sField As String)
        Dim sMyString As String = ""
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("FTP")
        Select Case sField
            Case "HideFiles"

                If bFtpHideFiles Then
                    sMyString = "1"
                Else
                    sMyString = "0"
                End If
                RegKeyPBucon.SetValue("Hide Files", sMyString)
        End Select
    End Sub
    ''' <summary>
    ''' Loads every PBucon setting, writing any missing value back with its default. Only "1" turns
    ''' a flag on; any other text means off.
    ''' </summary>
    Public Sub Reg_Get_PBUCN_Info()

        Dim sMyString As String = ""

        ' START ACCESS REGISTRY KEY
        RegKeyPBucon = RegKeyAppRoot.CreateSubKey("PBucon")

        ' ****************************************************************
        ' MY IP ADDRESS
        ' ****************************************************************

        ' Get the IP address used by this user
        sMyString = RegKeyPBucon.GetValue("My IP")
        If sMyString Is Nothing Then
            sMyString = ""
            RegKeyPBucon.SetValue("My IP", sMyString)
        End If
        frmRconMax.txtMyIP.Text = sMyString

        ' ****************************************************************
        ' MY PORT ADDRESS
        ' ****************************************************************

        ' Get the port used by this user
        sMyString = RegKeyPBucon.GetValue("My Port")
        If sMyString Is Nothing Then
            sMyString = ""
            RegKeyPBucon.SetValue("My Port", sMyString)
        End If
        frmRconMax.txtMyPort.Text = sMyString

        ' ****************************************************************
        ' LOG READ FREQUENCY
        ' ****************************************************************

        ' set the read frequency
        sMyString = RegKeyPBucon.GetValue("Log Read Freq")

        If sMyString Is Nothing Then
            sMyString = "10"
            RegKeyPBucon.SetValue("Log Read Freq", sMyString)
        End If

        ' The stored text is converted implicitly here, so a non-numeric value raises
        ' InvalidCastException. The same applies to Warn At and Kick At below.
        iPBUCONReadFreq = sMyString
        frmRconMax.tmrPBUCON.Interval = iPBUCONReadFreq * 1000

        ' ****************************************************************
        ' SHOW LICENSE AGREEMENT
        ' ****************************************************************
        sMyString = RegKeyPBucon.GetValue("Show License")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Show License", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconShowLICENSE = True
        Else
            bPBuconShowLICENSE = False
        End If

        ' ****************************************************************
        ' CLOSE ON EXIT
        ' ****************************************************************
        sMyString = RegKeyPBucon.GetValue("Close On Exit")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Close On Exit", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconAutoClose = True
        Else
            bPBuconAutoClose = False
        End If


        '  ****************************************************************
        ' AUTO SCROLL
        '  ****************************************************************

        ' SET AUTO SCROLL FUNCTION
        sMyString = RegKeyPBucon.GetValue("Auto Scroll")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Auto Scroll", sMyString)
        End If

        If sMyString = "1" Then
            frmRconMax.menuPbuconAutoScrole.Checked = True
        Else
            frmRconMax.menuPbuconAutoScrole.Checked = False
        End If

        '  ****************************************************************
        ' Show Join Leave Messages
        '  ****************************************************************

        ' SET Show Join Leave Messages' FUNCTION
        sMyString = RegKeyPBucon.GetValue("Show Join Leave")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Show Join Leave", sMyString)
        End If

        If sMyString = "1" Then
            frmRconMax.menuPbuconShowJoinLeave.Checked = True
        Else
            frmRconMax.menuPbuconShowJoinLeave.Checked = False
        End If


        '  ****************************************************************
        ' Save Stats
        '  ****************************************************************

        ' SET Save Stats' FUNCTION
        sMyString = RegKeyPBucon.GetValue("Save Stats")

        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Save Stats", sMyString)
        End If

        If sMyString = "1" Then
            frmRconMax.menuPbuconSaveStats.Checked = True
        Else
            frmRconMax.menuPbuconSaveStats.Checked = False
        End If


        ' GET THE GREET PLAYERS SWITCH FROM THE REGISTRY
        sMyString = RegKeyPBucon.GetValue("Welcome Player")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Welcome Player", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconGreetPlayers = True
        Else
            bPBuconGreetPlayers = False
        End If

        ' GET THE AUTO WARN SWITCH FROM THE REGISTRY
        sMyString = RegKeyPBucon.GetValue("Auto Warn")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Auto Warn", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconAutoWarn = True
        Else
            bPBuconAutoWarn = False
        End If

        ' GET THE AUTO BAN SWITCH FROM THE REGISTRY
        sMyString = RegKeyPBucon.GetValue("Auto Ban")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Auto Ban", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconAutoKick = True
        Else
            bPBuconAutoKick = False
        End If

        ' Show quick msg bar on top of screen?
        sMyString = RegKeyPBucon.GetValue("Show Quick Message")
        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Show Quick Message", sMyString)
        End If

        ' Show quick msg bar on top of screen?
        If sMyString = "1" Then
            frmRconMax.menuPbuconShowQuickMsg.Checked = True
        Else
            frmRconMax.menuPbuconShowQuickMsg.Checked = False
        End If

        ' Now set the display for the PBUCON listview based
        ' on the show quick message menu option
        PBuconFilter()
        If frmRconMax.menuPbuconShowQuickMsg.Checked Then
            dtPBucon.DefaultView.RowFilter = sPBuconRowFilter
        Else
            dtPBucon.DefaultView.RowFilter = sPBuconRowFilter
        End If

        ' Get the warn at limit
        sMyString = RegKeyPBucon.GetValue("Warn At")

        If sMyString Is Nothing Then
            ' By default the warn limit is 2 and the kick limit is 3.
            sMyString = "2"
            RegKeyPBucon.SetValue("Warn At", sMyString)
        End If
        iPBuconWarnAt = sMyString


        sMyString = RegKeyPBucon.GetValue("Kick At")

        If sMyString Is Nothing Then
            sMyString = "3"
            RegKeyPBucon.SetValue("Kick At", sMyString)
        End If
        iPBuconKickAt = sMyString

        sMyString = RegKeyPBucon.GetValue("Kick Type")

        If sMyString Is Nothing Then
            sMyString = "KickOnly"
            RegKeyPBucon.SetValue("Kick Type", sMyString)
        End If
        sPBuconKickType = sMyString

        sMyString = RegKeyPBucon.GetValue("Welcome Message")

        If sMyString Is Nothing Then
            sMyString = "Welcome to the server"
            RegKeyPBucon.SetValue("Welcome Message", sMyString)
        End If
        sPBuconWelcomeMessage = sMyString

        sMyString = RegKeyPBucon.GetValue("Warning Message")

        If sMyString Is Nothing Then
            sMyString = "please stop swearing"
            RegKeyPBucon.SetValue("Warning Message", sMyString)
        End If
        sPBuconWarningMessage = sMyString

        sMyString = RegKeyPBucon.GetValue("Final Warning Message")

        If sMyString Is Nothing Then
            sMyString = "last chance"
            RegKeyPBucon.SetValue("Final Warning Message", sMyString)
        End If
        sPBuconFinalWarningMessage = sMyString

        sMyString = RegKeyPBucon.GetValue("Kick Reason Message")

        If sMyString Is Nothing Then
            sMyString = "kicked for swearing"
            RegKeyPBucon.SetValue("Kick Reason Message", sMyString)
        End If
        sPBuconKickReasonMessage = sMyString

        sMyString = RegKeyPBucon.GetValue("Remove Spaces")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Remove Spaces", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconRemoveSpaces = True
        Else
            bPBuconRemoveSpaces = False
        End If

        sMyString = RegKeyPBucon.GetValue("Auto Check IP")

        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Auto Check IP", sMyString)
        End If

        If sMyString = "1" Then
            frmRconMax.menuPbuconAutoCheckIP.Checked = True
        Else
            frmRconMax.menuPbuconAutoCheckIP.Checked = False
        End If


        sMyString = RegKeyPBucon.GetValue("Auto Archive")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Auto Archive", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconArchiveChat = True
        Else
            bPBuconArchiveChat = False
        End If

        sMyString = RegKeyPBucon.GetValue("Archive Delimit")

        If sMyString Is Nothing Then
            ' The default archive delimiter is the pipe character.
            sMyString = "|"
            RegKeyPBucon.SetValue("Archive Delimit", sMyString)
        End If
        sPBuconDelim = sMyString

        sMyString = RegKeyPBucon.GetValue("Warn Only")

        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Warn Only", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconWarnOnly = True
        Else
            bPBuconWarnOnly = False
        End If


        sMyString = RegKeyPBucon.GetValue("Instant Kick")

        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Instant Kick", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconInstantKick = True
        Else
            bPBuconInstantKick = False
        End If

        sMyString = RegKeyPBucon.GetValue("Instant Ban")

        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Instant Ban", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconInstantBan = True
        Else
            bPBuconInstantBan = False
        End If

        sMyString = RegKeyPBucon.GetValue("Instant Temp Ban")

        If sMyString Is Nothing Then
            sMyString = "0"
            RegKeyPBucon.SetValue("Instant Temp Ban", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconInstantTempBan = True
        Else
            bPBuconInstantTempBan = False
        End If


        sMyString = RegKeyPBucon.GetValue("Exact Match Good Words")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Exact Match Good Words", sMyString)
        End If

        If sMyString = "1" Then
            bPBuconExactMatchGoodWords = True
        Else
            bPBuconExactMatchGoodWords = False
        End If

        sMyString = RegKeyPBucon.GetValue("Screenshot Message")

        If sMyString Is Nothing Then
            sMyString = "1"
            RegKeyPBucon.SetValue("Screenshot Message", sMyString)
        End If

        If sMyString = "1" Then
            bPbUconScreenshotMessage = True
        Else
            bPbUconScreenshotMessage = False
        End If

    End Sub
    Public Sub Reg_Admin_Name_Get()
        Dim sMyString As String = ""

        ' substitute for whatever section we are working in
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Administrator")

        ' get the Administrator name
        sMyString = RegKeyUpdates.GetValue("Admin Name")
        ' Comparing with "" matches both a missing value and a name saved empty. An empty admin
        ' name is therefore replaced by the default on the next load.
        If sMyString = "" Then
            sMyString = "Admin 1 says"
            RegKeyUpdates.SetValue("Admin Name", sMyString)
        End If
        frmRconMax.txtSettingsAdminName.Text = sMyString


        ' GET THE USE AS PREFIX SWITCH FROM THE REGISTRY
        sMyString = RegKeyUpdates.GetValue("Use Name As Prefix")
        If sMyString = "" Then
            sMyString = "0"
            RegKeyUpdates.SetValue("Use Name As Prefix", sMyString)
        End If

        ' CDbl accepts "1", "1.0" and similar text. Non-numeric text raises InvalidCastException.
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked = True
        Else
            frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The name is stored exactly as typed. The prefix flag is stored as "1" or "0".
    ''' </summary>
    Public Sub Reg_Admin_Name_Set()
        Dim sMyString As String = ""

        ' Update the ADMIN Path and Name
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Administrator")

        ' Save the Admin Name
        sMyString = frmRconMax.txtSettingsAdminName.Text
        RegKeyUpdates.SetValue("Admin Name", sMyString)

        If frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyUpdates.SetValue("Use Name As Prefix", sMyString)

    End Sub
    ''' <summary>
    ''' Stores the frequency text as typed and the auto-send checkbox as "1" or "0".
    ''' </summary>
    Public Sub Reg_Auto_Message_Set()
        Dim sMyString As String = ""

        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Auto Message")

        ' **************************************************
        'save the auto message frequency
        ' **************************************************
        sMyString = frmRconMax.txtMessageAutoFrequency.Text
        RegKeyUpdates.SetValue("Send Freq", sMyString)

        ' **************************************************
        'save the auto message CHECKBOX
        ' **************************************************
        If frmRconMax.chkMessagesAutoSend.Checked Then
            sMyString = "1"
        Else
            sMyString = "0"
        End If
        RegKeyUpdates.SetValue("Auto Send", sMyString)


    End Sub
    ''' <summary>
    ''' Loads the auto-message frequency into the trackbar and the auto-send flag into its checkbox.
    ''' </summary>
    Public Sub Reg_Auto_Message_Get()
        Dim sMyString As String = ""


        ' substitute for whatever section we are working in
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Auto Message")

        ' **************************************************
        'get the frequency time
        ' **************************************************
        sMyString = RegKeyUpdates.GetValue("Send Freq")
        ' Missing and empty values both take the default. The value must also fall within the
        ' trackbar's Minimum to Maximum range, or the assignment below raises
        ' ArgumentOutOfRangeException.
        If sMyString = "" Then
            sMyString = "60"
            RegKeyUpdates.SetValue("Send Freq", sMyString)
        End If
        ' Set the scrollbar control
        frmRconMax.tbAutoMessage.Value = sMyString

        ' **************************************************
        ' get the CHECKBOX
        ' **************************************************
        ' GET THE AUTO SEND SWITCH FROM THE REGISTRY
        sMyString = RegKeyUpdates.GetValue("Auto Send")

        If sMyString = "" Then
            sMyString = "0"
            RegKeyUpdates.SetValue("Auto Send", sMyString)
        End If

        If CDbl(sMyString) = 1 Then
            frmRconMax.chkMessagesAutoSend.Checked = True
        Else
            frmRconMax.chkMessagesAutoSend.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Loads server launch options as pairs: a "Use ..." flag, where "1" checks the box, and its
    ''' value. Every missing or empty entry is written back with its default. "Use Map Rotate" has
    ''' no value partner.
    ''' </summary>
    Public Sub Reg_CP_Settings_Get()
        Dim sMyString As String = ""


        ' substitute for whatever section we are working in
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("CP Settings")

        ' Get the a_set_path flag switch
        sMyString = RegKeyUpdates.GetValue("Use Save Path")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Save Path", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPfs_savepath.Checked = True
        Else
            frmRconMax.chkCPfs_savepath.Checked = False
        End If

        ' Get the a_set_path field
        sMyString = RegKeyUpdates.GetValue("Save Path")
        If sMyString = "" Then
            ' When no save path is stored, the current sCOD4Path is copied in, unless it equals
            ' "xx", in which case an empty path is stored. An empty value is tested again on each
            ' load, so this fallback repeats until a non-empty path is saved.
            If sCOD4Path = "xx" Then
                sMyString = ""
            Else
                sMyString = sCOD4Path
            End If
            RegKeyUpdates.SetValue("Save Path", sMyString)
        End If
        ' Set the text
        frmRconMax.txtCPfs_savepath.Text = sMyString

        ' Get the a_set_game flag switch
        sMyString = RegKeyUpdates.GetValue("Use FS Game")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use FS Game", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPfs_game.Checked = True
        Else
            frmRconMax.chkCPfs_game.Checked = False
        End If

        ' Get the a_set_game field
        sMyString = RegKeyUpdates.GetValue("FS Game")
        If sMyString = "" Then
            sMyString = "mods/modwarfare"
            RegKeyUpdates.SetValue("FS Game", sMyString)
        End If
        ' Set the text
        frmRconMax.txtCPfs_game.Text = sMyString


        ' Get the a_set_dedicated flag switch
        sMyString = RegKeyUpdates.GetValue("Use Dedicated")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Dedicated", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPDedicated.Checked = True
        Else
            frmRconMax.chkCPDedicated.Checked = False
        End If

        ' Get the a_set_dedicated field
        sMyString = RegKeyUpdates.GetValue("Dedicated")
        If sMyString = "" Then
            sMyString = "Internet"
            RegKeyUpdates.SetValue("Dedicated", sMyString)
        End If
        ' Set the combo box
        frmRconMax.cmbCPdedicated.Text = sMyString


        ' Get the a_set_net flag switch
        sMyString = RegKeyUpdates.GetValue("Use Net IP")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Net IP", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPNetIP.Checked = True
        Else
            frmRconMax.chkCPNetIP.Checked = False
        End If

        ' Get the a_set_net field
        sMyString = RegKeyUpdates.GetValue("Net IP")
        If sMyString = "" Then
            sMyString = "localhost"
            RegKeyUpdates.SetValue("Net IP", sMyString)
        End If
        ' Set the text
        frmRconMax.txtCPnet_ip.Text = sMyString


        ' Get the a_set_net flag switch
        sMyString = RegKeyUpdates.GetValue("Use Net Port")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Net Port", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPNetPort.Checked = True
        Else
            frmRconMax.chkCPNetPort.Checked = False
        End If

        ' Get the a_set_net field
        sMyString = RegKeyUpdates.GetValue("Net Port")
        If sMyString = "" Then
            ' The default port is stored as text and placed in the text box unchanged.
            sMyString = "28960"
            RegKeyUpdates.SetValue("Net Port", sMyString)
        End If
        ' Set the text
        frmRconMax.txtCPnet_port.Text = sMyString

        ' Get the a_set_sv_punkbuster flag switch
        sMyString = RegKeyUpdates.GetValue("Use Punk Buster")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Punk Buster", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPsv_punkbuster.Checked = True
        Else
            frmRconMax.chkCPsv_punkbuster.Checked = False
        End If

        ' Get the a_set_sv_punkbuster field
        sMyString = RegKeyUpdates.GetValue("Punk Buster")
        If sMyString = "" Then
            sMyString = "ON"
            RegKeyUpdates.SetValue("Punk Buster", sMyString)
        End If
        ' Set the combo box
        frmRconMax.cmbCPsv_punkbuster.Text = sMyString

        ' Get the a_set_exec flag switch
        sMyString = RegKeyUpdates.GetValue("Use Exec")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Exec", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPexec.Checked = True
        Else
            frmRconMax.chkCPexec.Checked = False
        End If

        ' Get the a_set_exec field
        sMyString = RegKeyUpdates.GetValue("Exec")
        If sMyString = "" Then
            sMyString = "server.cfg"
            RegKeyUpdates.SetValue("Exec", sMyString)
        End If
        ' Set the text
        frmRconMax.txtCPexec.Text = sMyString

        ' Get the map rotate flag switch
        sMyString = RegKeyUpdates.GetValue("Use Map Rotate")
        If sMyString = "" Then
            sMyString = "1"
            RegKeyUpdates.SetValue("Use Map Rotate", sMyString)
        End If

        ' Set the checkbox
        If CDbl(sMyString) = 1 Then
            frmRconMax.chkCPmap_rotate.Checked = True
        Else
            frmRconMax.chkCPmap_rotate.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Writes every launch option from the form. Text fields go in as typed, including empty ones,
    ''' which the loader then replaces with defaults.
    ''' </summary>
    Public Sub Reg_CP_Settings_Save()
        Dim sMyString As String = ""


        ' substitute for whatever section we are working in
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("CP Settings")

        If frmRconMax.chkCPfs_savepath.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Save Path", sMyString)

        sMyString = frmRconMax.txtCPfs_savepath.Text
        RegKeyUpdates.SetValue("Save Path", sMyString)


        If frmRconMax.chkCPfs_game.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use FS Game", sMyString)

        sMyString = frmRconMax.txtCPfs_game.Text
        RegKeyUpdates.SetValue("FS Game", sMyString)


        If frmRconMax.chkCPDedicated.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Dedicated", sMyString)

        sMyString = frmRconMax.cmbCPdedicated.Text
        RegKeyUpdates.SetValue("Dedicated", sMyString)


        If frmRconMax.chkCPNetIP.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Net IP", sMyString)

        sMyString = frmRconMax.txtCPnet_ip.Text
        RegKeyUpdates.SetValue("Net IP", sMyString)


        If frmRconMax.chkCPNetPort.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Net Port", sMyString)

        sMyString = frmRconMax.txtCPnet_port.Text
        RegKeyUpdates.SetValue("Net Port", sMyString)


        If frmRconMax.chkCPsv_punkbuster.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Punk Buster", sMyString)

        sMyString = frmRconMax.cmbCPsv_punkbuster.Text
        RegKeyUpdates.SetValue("Punk Buster", sMyString)


        If frmRconMax.chkCPexec.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Exec", sMyString)

        sMyString = frmRconMax.txtCPexec.Text
        RegKeyUpdates.SetValue("Exec", sMyString)

        If frmRconMax.chkCPmap_rotate.Checked Then
            sMyString = CStr(1)
        Else
            sMyString = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Map Rotate", sMyString)

    End Sub


    ''' <summary>
    ''' Empty combo text is stored as "English", the same default Create_Reg_App_Setttings applies
    ''' on load.
    ''' </summary>
    Public Sub Reg_Set_Language()

        '    Here we are going to get the user language from the language combo box

        '    Next we will save that information to the registry using the HKEY_CURRENT_USER
        '    hive which allows the registry creation/deletion of keys without ADMIN privileges.

        ' Get the language used by this user
        sUserLanguage = frmRconMax.cbLanguageSelect.Text

        ' Insure that the language key is the correct format
        If sUserLanguage = "" Then
            ' Force to English if undertermined
            sUserLanguage = "English"
        End If

        ' Send the info for storage in the registry.
        RegKeyAppRoot.SetValue("MyLanguage", sUserLanguage)

    End Sub
    ''' <summary>
    ''' Returns "YES NEED TO CHECK" when the stored next-check time has passed, otherwise "OK". It
    ''' is declared without a type, so the result is an Object holding one of those two strings.
    ''' </summary>
    Public Function Reg_Updates()

        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Updates")

        '***********************************************
        'Read the update value from the registry
        '***********************************************
        iUpdateFrequency = RegKeyUpdates.GetValue("Frequency")

        ' Insure that the value retrieved is usable
        If (iUpdateFrequency < 1) Or (iUpdateFrequency > 3) Then
            ' A missing "Frequency" comes back as Nothing, which converts to 0 and lands here, so
            ' the first run stores 1. Only 1 to 3 pass this check.
            iUpdateFrequency = 1
            ' An Integer passed to SetValue is stored as a DWORD value.
            RegKeyUpdates.SetValue("Frequency", iUpdateFrequency)
        End If

        ' Set the scrollbar control
        frmRconMax.tbUpdateFrequency.Value = iUpdateFrequency

        '***********************************************
        ' Read the NEXT UPDATE DATE from the registry
        '***********************************************
        If IsDate(RegKeyUpdates.GetValue("Next Check")) Then
            ' The date is read only when the stored text parses as a date. Otherwise
            ' dUpdateNextCheck keeps whatever value it held before this call.
            dUpdateNextCheck = RegKeyUpdates.GetValue("Next Check")
        End If

        '***********************************************
        'Now return the current date/time for comparison
        '***********************************************
        ' Test for zero or less, need to check now
        ' Do it here as want to save last check time
        ' as NOW regardless.
        '***********************************************
        If dUpdateNextCheck < Now() Then

            ' Now reset the next check time to NOW + Frequency
            dUpdateNextCheck = Now.AddDays(iUpdateFrequency)
            ' The next check is saved before returning, so a later call in the same session
            ' returns "OK" until that time passes. Example: with frequency 3, a check made now
            ' stores now plus 3 days. SetValue stores the Date as text, which IsDate above reads
            ' back.
            RegKeyUpdates.SetValue("Next Check", dUpdateNextCheck)

            Return ("YES NEED TO CHECK")
        Else
            Return ("OK")
        End If

    End Function
    ''' <summary>
    ''' Stores iUpdateFrequency as a DWORD. Reg_Updates replaces values outside 1 to 3 with 1 on the
    ''' next read.
    ''' </summary>
    Public Sub Reg_Set_Update_Frequency()

        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Updates")

        ' Set the frequency time
        RegKeyUpdates.SetValue("Frequency", iUpdateFrequency)

    End Sub
    ''' <summary>
    ''' The server name is the subkey name, so saving under an existing name overwrites that
    ''' server's values. Each variable must not be Nothing, because RegistryKey.SetValue rejects a
    ''' null value.
    ''' </summary>
    Public Sub Reg_Set_Server()
        ' Save the server information to the registry

        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")
        ' Create the server key
        RegKeyServer = RegKeyServerList.CreateSubKey(sServerName)

        '***********************************************
        ' Save the values
        '***********************************************

        ' Save the value to the IP Address key
        RegKeyServer.SetValue("IP Address", sServerIP)
        ' Save the value to the Port key
        RegKeyServer.SetValue("Port Number", sServerPort)
        ' Save the value to the Rcon Password key
        RegKeyServer.SetValue("Rcon Password", sServerRcon)

        ' Save the value to the FTP Address key
        RegKeyServer.SetValue("FTP Address", sFTPAddress)
        ' Save the value to the FTP User Name key
        RegKeyServer.SetValue("FTP User Name", sFTPUserName)
        ' Save the value to the FTP Password key
        RegKeyServer.SetValue("FTP Password", sFTPPassword)
        ' Save the value to the FTP Server Type key
        RegKeyServer.SetValue("FTP Server Type", sFTPServerType)

    End Sub

    Public Sub Reg_Get_Server_List()
        Dim sSubKeyList() As Object
        Dim iCount As Integer = 0
        Dim iTop As Integer = 0
        Dim bFound As Boolean = False

        ' Open the servers registry section
        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")

        '***********************************************
        ' Get the list of sub-keys (other words servers)
        '***********************************************
        sSubKeyList = RegKeyServerList.GetSubKeyNames()

        ' Get the total number of keys
        iTop = sSubKeyList.Length - 1

        ' Empty the list box
        frmRconMax.lstConnectServers.Items.Clear()

        ' Insure that there are servers saved
        If iTop = -1 Then
            ' With no saved servers the list stays empty and no selection is set, because index 0
            ' would not exist.
            Exit Sub
        End If

        ' Add each server to the list
        For iCount = 0 To iTop
            bFound = True
            frmRconMax.lstConnectServers.Items.Add(sSubKeyList(iCount))
        Next

        ' bFound is set only inside the loop, so this runs only after at least one item was added
        ' and index 0 exists.
        If bFound = True Then
            ' Set the list index to zero as that is where
            ' we want the users focus to be set.
            frmRconMax.lstConnectServers.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' CreateSubKey opens the named server, or creates an empty key for it if that name was never
    ''' saved. IP, port and Rcon password are not defaulted, so a missing one leaves its text box
    ''' empty. Missing FTP fields are created, and the server type defaults to "Windows".
    ''' </summary>
    Public Sub Reg_Get_Server_Info(ByVal sServerName As String)
        Dim sMyString As String = ""


        ' Open the servers registry section
        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")

        ' Open the SELECTED SERVER KEY
        RegKeyServer = RegKeyServerList.CreateSubKey(sServerName)

        ' LOAD SERVER NAME TEXT BOX

        frmRconMax.txtConnectServerName.Text = sServerName

        '***********************************************
        ' Get the values
        '***********************************************

        ' Get the value from the IP Address key
        frmRconMax.txtConnectServerIP.Text = RegKeyServer.GetValue("IP Address")

        ' Get the value from the Port Number key
        frmRconMax.txtConnectServerPort.Text = RegKeyServer.GetValue("Port Number")

        ' Get the value from the RCon Password key
        frmRconMax.txtConnectRconPassword.Text = RegKeyServer.GetValue("Rcon Password")

        ' Get the value from the FTP Address key
        sMyString = RegKeyServer.GetValue("FTP Address")
        If sMyString Is Nothing Then
            sMyString = ""
            RegKeyServer.SetValue("FTP Address", sMyString)
        End If
        frmRconMax.txtFtpAddress.Text = sMyString

        ' Get the value from the FTP User Name key
        sMyString = RegKeyServer.GetValue("FTP User Name")
        If sMyString Is Nothing Then
            sMyString = ""
            RegKeyServer.SetValue("FTP User Name", sMyString)
        End If
        frmRconMax.txtFtpUserName.Text = sMyString

        ' Get the value from the FTP Password key
        sMyString = RegKeyServer.GetValue("FTP Password")
        If sMyString Is Nothing Then
            sMyString = ""
            RegKeyServer.SetValue("FTP Password", sMyString)
        End If
        frmRconMax.txtFtpPassword.Text = sMyString

        ' Get the value from the FTP SERVER TYPE key
        sMyString = RegKeyServer.GetValue("FTP Server Type")
        If sMyString Is Nothing Then
            sMyString = "Windows"
            RegKeyServer.SetValue("FTP Server Type", sMyString)
        End If
        frmRconMax.cmbFtpServerType.Text = sMyString


    End Sub

    ''' <summary>
    ''' CreateSubKey first makes sure the key exists, because DeleteSubKeyTree raises
    ''' ArgumentException when the named subkey is missing. The server and all its values are then
    ''' removed.
    ''' </summary>
    Public Sub Reg_Delete_Server(ByVal sServerName As String)

        ' Open the servers registry section
        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")

        ' Create the server key
        RegKeyServer = RegKeyServerList.CreateSubKey(sServerName)

        '***********************************************
        ' Delete the server key
        '***********************************************
        RegKeyServerList.DeleteSubKeyTree(sServerName)

        ' End of the subroutine
    End Sub

End Module
