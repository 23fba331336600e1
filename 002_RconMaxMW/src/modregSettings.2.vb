' Keeps the program's user settings under a per-user registry key and moves them between that key
' and the controls of frmRconMax. Create_Reg_App_Setttings must run first, because it opens
' RegKeyAppRoot, and every other routine reaches its subkey through it. Each Get routine reads a
' value, writes a default back when the value is missing, and then fills a control. Each Set or
' Save routine copies the controls back under the same value names. RegKeyUpdates is the one
' handle reused for the Administrator, CP Settings and Updates subkeys, while RegKeyServerList and
' RegKeyServer hold the handles for the saved servers.
Option Strict Off
Option Explicit On
Module modregSettings

    '---------------------------------------------------------------------------------------------------------------------------------------
    '--- Set Up A Key For Our App
    '--- Name = RconMax(MW)
    '--- Location HKEY_CURRENT_USER\
    '---------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Create_Reg_App_Setttings()
        ' CreateSubKey opens the key if it already exists and creates it otherwise, so the first
        ' run and later runs take the same path.
        RegKeyAppRoot = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("RconMax(MW)")

        ' With Option Strict Off the Object from GetValue is converted to String. A missing value
        ' comes back as Nothing, which compares equal to an empty string in the test below.
        sUserLanguage = RegKeyAppRoot.GetValue("MyLanguage")

        If sUserLanguage = vbNullString Or sUserLanguage = "" Then
            ' A blank or missing language falls back to English and is written back, so the next
            ' start finds a stored value.
            sUserLanguage = "English"
            RegKeyAppRoot.SetValue("MyLanguage", sUserLanguage)
        End If

        frmRconMax.cbLanguageSelect.Text = sUserLanguage
    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------
    '--- Set Up A Subkey for Nformation About The Administrator
    '--- Name = Administrator
    '--- Location HKEY_CURRENT_USER\RconMax(MW)
    '---------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Reg_Admin_Name_Get()
        Dim s As String = ""

        ' RegKeyUpdates is the shared handle, so after this routine it refers to the Administrator
        ' subkey rather than Updates.
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Administrator")
        s = RegKeyUpdates.GetValue("Admin Name")
        If s = "" Then
            s = "Admin 1 says"
            RegKeyUpdates.SetValue("Admin Name", s)
        End If
        frmRconMax.txtSettingsAdminName.Text = s

        s = RegKeyUpdates.GetValue("Use Name As Prefix")
        If s = "" Then
            s = "0"
            RegKeyUpdates.SetValue("Use Name As Prefix", s)
        End If
        ' The flag is stored as the text "1" or "0" and CDbl turns it into a number, so "1" checks
        ' the box while "0", or any other number such as "2", clears it.
        If CDbl(s) = 1 Then
            frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked = True
        Else
            frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Reg_Admin_Name_Get by writing the name and the checkbox state as "1" or "0" under
    ''' the same value names, so a later Get restores both.
    ''' </summary>
    Public Sub Reg_Admin_Name_Set()
        Dim s As String = ""

        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Administrator")

        s = frmRconMax.txtSettingsAdminName.Text
        RegKeyUpdates.SetValue("Admin Name", s)

        If frmRconMax.chkSettingsUseAdminNameAsPrefix.Checked Then
            s = "1"
        Else
            s = "0"
        End If
        RegKeyUpdates.SetValue("Use Name As Prefix", s)
    End Sub


    'UPGRADE_NOTE: Declaration of 's' was changed from Variant to String.
    Public Sub Reg_CP_Settings_Get()
        Dim s As String = ""

        ' Each option below is a pair: a "Use ..." flag read as "1" or "0" into a checkbox, and a
        ' value that fills a text box or combo box. Any missing entry gets a default that is saved
        ' at once.
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("CP Settings")

        s = RegKeyUpdates.GetValue("Use Save Path")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Save Path", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPfs_savepath.Checked = True
        Else
            frmRconMax.chkCPfs_savepath.Checked = False
        End If

        s = RegKeyUpdates.GetValue("Save Path")
        If s = "" Then
            ' With no stored save path, the default comes from sCOD4Path unless sCOD4Path equals
            ' "xx", in which case an empty path is stored. An empty stored path is filled again
            ' this way on every load.
            If sCOD4Path = "xx" Then
                s = ""
            Else
                s = sCOD4Path
            End If
            RegKeyUpdates.SetValue("Save Path", s)
        End If
        frmRconMax.txtCPfs_savepath.Text = s

        s = RegKeyUpdates.GetValue("Use FS Game")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use FS Game", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPfs_game.Checked = True
        Else
            frmRconMax.chkCPfs_game.Checked = False
        End If

        s = RegKeyUpdates.GetValue("FS Game")
        If s = "" Then
            s = "mods/modwarfare"
            RegKeyUpdates.SetValue("FS Game", s)
        End If
        frmRconMax.txtCPfs_game.Text = s

        s = RegKeyUpdates.GetValue("Use Dedicated")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Dedicated", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPDedicated.Checked = True
        Else
            frmRconMax.chkCPDedicated.Checked = False
        End If

        s = RegKeyUpdates.GetValue("Dedicated")
        If s = "" Then
            s = "Internet"
            RegKeyUpdates.SetValue("Dedicated", s)
        End If
        frmRconMax.cmbCPdedicated.Text = s

        s = RegKeyUpdates.GetValue("Use Net IP")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Net IP", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPNetIP.Checked = True
        Else
            frmRconMax.chkCPNetIP.Checked = False
        End If

        s = RegKeyUpdates.GetValue("Net IP")
        If s = "" Then
            s = "localhost"
            RegKeyUpdates.SetValue("Net IP", s)
        End If
        frmRconMax.txtCPnet_ip.Text = s

        s = RegKeyUpdates.GetValue("Use Net Port")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Net Port", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPNetPort.Checked = True
        Else
            frmRconMax.chkCPNetPort.Checked = False
        End If

        s = RegKeyUpdates.GetValue("Net Port")
        If s = "" Then
            ' The port is stored and shown as text, like every other value in this subkey.
            s = "28960"
            RegKeyUpdates.SetValue("Net Port", s)
        End If
        frmRconMax.txtCPnet_port.Text = s

        s = RegKeyUpdates.GetValue("Use Punk Buster")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Punk Buster", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPsv_punkbuster.Checked = True
        Else
            frmRconMax.chkCPsv_punkbuster.Checked = False
        End If

        s = RegKeyUpdates.GetValue("Punk Buster")
        If s = "" Then
            s = "ON"
            RegKeyUpdates.SetValue("Punk Buster", s)
        End If
        frmRconMax.cmbCPsv_punkbuster.Text = s

        s = RegKeyUpdates.GetValue("Use Exec")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Exec", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPexec.Checked = True
        Else
            frmRconMax.chkCPexec.Checked = False
        End If

        s = RegKeyUpdates.GetValue("Exec")
        If s = "" Then
            s = "server.cfg"
            RegKeyUpdates.SetValue("Exec", s)
        End If
        frmRconMax.txtCPexec.Text = s

        ' Map rotate has only the flag, with no value text to go with it.
        s = RegKeyUpdates.GetValue("Use Map Rotate")
        If s = "" Then
            s = "1"
            RegKeyUpdates.SetValue("Use Map Rotate", s)
        End If
        If CDbl(s) = 1 Then
            frmRconMax.chkCPmap_rotate.Checked = True
        Else
            frmRconMax.chkCPmap_rotate.Checked = False
        End If
    End Sub

    'UPGRADE_NOTE: Declaration of 's' was changed from Variant to String.
    Public Sub Reg_CP_Settings_Save()
        Dim s As String = ""

        ' Writes every flag and value on each call, under the names Reg_CP_Settings_Get reads. A
        ' text box left empty is saved empty and replaced by its default on the next load.
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("CP Settings")

        If frmRconMax.chkCPfs_savepath.Checked = True Then
            ' CStr(1) gives "1", the text that the CDbl test in Reg_CP_Settings_Get treats as
            ' checked.
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Save Path", s)

        s = frmRconMax.txtCPfs_savepath.Text
        RegKeyUpdates.SetValue("Save Path", s)

        If frmRconMax.chkCPfs_game.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use FS Game", s)

        s = frmRconMax.txtCPfs_game.Text
        RegKeyUpdates.SetValue("FS Game", s)

        If frmRconMax.chkCPDedicated.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Dedicated", s)

        s = frmRconMax.cmbCPdedicated.Text
        RegKeyUpdates.SetValue("Dedicated", s)

        If frmRconMax.chkCPNetIP.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Net IP", s)

        s = frmRconMax.txtCPnet_ip.Text
        RegKeyUpdates.SetValue("Net IP", s)

        If frmRconMax.chkCPNetPort.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Net Port", s)

        s = frmRconMax.txtCPnet_port.Text
        RegKeyUpdates.SetValue("Net Port", s)

        If frmRconMax.chkCPsv_punkbuster.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Punk Buster", s)

        s = frmRconMax.cmbCPsv_punkbuster.Text
        RegKeyUpdates.SetValue("Punk Buster", s)

        If frmRconMax.chkCPexec.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Exec", s)

        s = frmRconMax.txtCPexec.Text
        RegKeyUpdates.SetValue("Exec", s)

        If frmRconMax.chkCPmap_rotate.Checked = True Then
            s = CStr(1)
        Else
            s = CStr(0)
        End If
        RegKeyUpdates.SetValue("Use Map Rotate", s)

    End Sub

    Public Sub Reg_Set_Language()
        sUserLanguage = frmRconMax.cbLanguageSelect.Text
        ' A cleared selection is stored as English, matching the default in
        ' Create_Reg_App_Setttings.
        If sUserLanguage = "" Then
            sUserLanguage = "English"
        End If
        RegKeyAppRoot.SetValue("MyLanguage", sUserLanguage)
    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------
    '--- Set Up And Retrieve The Update Option Info From The Users Registry
    '--- Name = Updates
    '--- Location HKEY_CURRENT_USER\RconMax(MW)
    '---------------------------------------------------------------------------------------------------------------------------------------
    Public Function Reg_Updates()

        ' Reassigns RegKeyUpdates, replacing whatever subkey handle it held before.
        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Updates")

        iUpdateFrequency = RegKeyUpdates.GetValue("Frequency")
        ' Only 1 to 3 is kept. A value outside that range, such as 0 or 4, is reset to 1 and
        ' saved.
        If iUpdateFrequency < 1 Or iUpdateFrequency > 3 Then
            iUpdateFrequency = 1
            RegKeyUpdates.SetValue("Frequency", iUpdateFrequency)
        End If
        frmRconMax.tbUpdateFrequency.Value = iUpdateFrequency

        dUpdateNextCheck = RegKeyUpdates.GetValue("Next Check")
        ' Once the stored time has passed, the next check is set iUpdateFrequency days ahead and
        ' the caller is told to check. For example, with frequency 2 a call at noon moves the next
        ' check to noon two days later.
        If dUpdateNextCheck < Now Then
            dUpdateNextCheck = DateAndTime.Now.AddDays(iUpdateFrequency)
            ' SetValue stores the Date as its string form, and the read above converts that string
            ' back to a date.
            RegKeyUpdates.SetValue("Next Check", dUpdateNextCheck)
            ' The function has no declared type, so it returns Object, and callers tell the two
            ' results apart by this text.
            Return "YES NEED TO CHECK"
        End If

        Return "OK"

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------
    '--- Set Up An Update Option In The Users Registry
    '--- Name = Updates
    '--- Location HKEY_CURRENT_USER\RconMax(MW)
    '---------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Reg_Set_Update_Frequency()

        RegKeyUpdates = RegKeyAppRoot.CreateSubKey("Updates")

        ' Stores the current iUpdateFrequency, which the next Reg_Updates call uses as the
        ' interval in days. A value outside 1 to 3 is reset to 1 there.
        RegKeyUpdates.SetValue("Frequency", iUpdateFrequency)

    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------
    '--- Set an IP Address IN The Users Registry
    '--- Name = Servers
    '--- Location HKEY_CURRENT_USER\RconMax(MW)
    '---------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Reg_Set_Server(ByVal sServerNamne As String, ByVal sServerIP As String, ByVal sServerPort As String, ByVal sRconPassword As String)
        ' Each server is a subkey named after the server, so saving an existing name overwrites
        ' its address, port and password instead of adding a second entry.
        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")
        RegKeyServer = RegKeyServerList.CreateSubKey(sServerNamne)

        RegKeyServer.SetValue("IP Address", sServerIP)
        RegKeyServer.SetValue("Port Number", sServerPort)
        RegKeyServer.SetValue("Rcon Password", sRconPassword)
    End Sub

    '---------------------------------------------------------------------------------------------------------------------------------------
    '--- Get The Server List From The Users Registry
    '--- Name = Servers
    '--- Location HKEY_CURRENT_USER\RconMax(MW)
    '---------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Reg_Get_Server_List()
        Dim flag As Boolean
        Dim X As Integer
        Dim iEnd As Integer

        flag = False

        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")
        ' GetSubKeyNames returns a String array, held here with Object elements, and its order
        ' sets the order of the list.
        Dim sKeys() As Object = RegKeyServerList.GetSubKeyNames()
        iEnd = sKeys.Length - 1

        ' The list is cleared before the empty check, so with no saved servers it is left empty.
        frmRconMax.lstConnectServers.Items.Clear()
        If iEnd = -1 Then
            Exit Sub
        End If

        For X = 0 To iEnd
            flag = True
            frmRconMax.lstConnectServers.Items.Add(sKeys(X))
        Next

        If flag Then
            ' Selecting the first entry leaves a server chosen whenever the list has any items.
            frmRconMax.lstConnectServers.SelectedIndex = 0
        End If

    End Sub

    Public Sub Reg_Get_Server_Info(ByVal sServerName As String)

        ' The previous handles are closed before the shared fields are pointed at the chosen
        ' server.
        If RegKeyServer IsNot Nothing Then RegKeyServer.Close()
        If RegKeyServerList IsNot Nothing Then RegKeyServerList.Close()
        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")
        ' CreateSubKey makes the subkey if the name is unknown. Its missing values then come back
        ' as Nothing, which leaves the boxes empty.
        RegKeyServer = RegKeyServerList.CreateSubKey(sServerName)

        frmRconMax.txtConnectServerName.Text = sServerName
        frmRconMax.txtConnectServerIP.Text = RegKeyServer.GetValue("IP Address")
        frmRconMax.txtConnectServerPort.Text = RegKeyServer.GetValue("Port Number")
        frmRconMax.txtConnectRconPassword.Text = RegKeyServer.GetValue("Rcon Password")

    End Sub

    Public Sub Reg_Delete_Server(ByVal sServerName As String)

        RegKeyServerList = RegKeyAppRoot.CreateSubKey("Servers")
        ' Opening the subkey, or creating it, first makes sure it exists, because DeleteSubKeyTree
        ' throws for a missing subkey. The tree delete then removes the server along with its
        ' values.
        RegKeyServer = RegKeyServerList.CreateSubKey(sServerName)
        RegKeyServerList.DeleteSubKeyTree(sServerName)

    End Sub

End Module
