Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Xunit
Imports RconMaxMW

''' <summary>
''' The Maps, Game Mode, Weapons, Classes / Perks and Loadouts tabs against the game server
''' stand-in: what the program sends is read back from the stand-in, and what another admin
''' changes on the stand-in shows in the program after a read.
''' </summary>
<Collection("Program")>
Public Class GameplayTests

    ''' <summary>
    ''' The 31 weapon codes whose weap_allow_ settings the tests set and read; the weapons read test
    ''' expects the tab to hold the same number of weapon boxes.
    ''' </summary>
    Private Shared ReadOnly Weapons As String() = Split("mp5 skorpion uzi ak74u p90 m16 ak47 m4 g3 g36c m14 mp44 m1014 winchester1200 saw rpd m60e4 dragunov m40a3 barrett remington700 m21 beretta colt45 usp deserteagle deserteaglegold frag_grenade concussion_grenade flash_grenade smoke_grenade")
    ''' <summary>
    ''' Written as the class control names spell them (txtClassLimitSniper); the same mixed-case
    ''' strings also build class_ setting names, which the tests expect the server to match whatever
    ''' the case.
    ''' </summary>
    Private Shared ReadOnly Classes As String() = Split("Assault SpecOps HeavyGunner Demolitions Sniper")
    ''' <summary>
    ''' The 21 perk codes; with the five class drop boxes they give the 26 boxes counted on the
    ''' Classes / Perks tab.
    ''' </summary>
    Private Shared ReadOnly Perks As String() = Split("specialty_detectexplosive specialty_extraammo specialty_fraggrenade specialty_specialgrenade specialty_parabolic specialty_gpsjammer specialty_explosivedamage specialty_bulletdamage specialty_rof specialty_fastreload specialty_armorvest specialty_holdbreath specialty_quieter specialty_longersprint specialty_pistoldeath specialty_grenadepulldeath specialty_bulletpenetration specialty_bulletaccuracy c4_mp claymore_mp rpg_mp")
    ''' <summary>
    ''' The 20 attachment settings, grouped by weapon family, matching the 20 attachment boxes the
    ''' weapons read test counts.
    ''' </summary>
    Private Shared ReadOnly Attachments As String() = Split("smg_none smg_reflex smg_silencer smg_acog assault_none assault_gl assault_reflex assault_silencer assault_acog shotgun_none shotgun_reflex shotgun_grip lmg_none lmg_reflex lmg_grip lmg_acog sniper_none sniper_acog pistol_none pistol_silencer")

    ' One rcon command straight to the stand-in, as a second admin would type it; returns the reply.
    Private Shared Function Rcon(ByVal sCommand As String) As String
        ' Code page 28591 (ISO-8859-1) maps each byte 0 to 255 to the character of the same number
        ' and back, so the four 255 header bytes and any reply byte survive the round trip.
        Dim oWire As Text.Encoding = Text.Encoding.GetEncoding(28591)
        Using u As New Net.Sockets.UdpClient("127.0.0.1", Harness.GameServer())
            ' A missing reply makes Receive throw after three seconds, failing the test instead of
            ' hanging it.
            u.Client.ReceiveTimeout = 3000
            ' The packet is four 255 bytes followed by text such as "rcon <password> g_gametype
            ' koth"; a command with no value, as Dvar sends, asks for the current value instead.
            Dim b As Byte() = New Byte() {255, 255, 255, 255}.Concat(oWire.GetBytes("rcon " & Harness.ServerPassword & " " & sCommand)).ToArray()
            u.Send(b, b.Length)
            Dim ep As Net.IPEndPoint = Nothing
            Dim r As Byte() = u.Receive(ep)
            ' Skips the four-byte header the reply starts with; only the first reply datagram is
            ' read.
            Return oWire.GetString(r, 4, r.Length - 4)
        End Using
    End Function

    Private Shared Function Dvar(ByVal sName As String) As String
        ' Takes the text between is: " and the first ^7" default, so a reply containing is:
        ' "war^7" default gives war; a reply without that pattern gives an empty string.
        Return Regex.Match(Rcon(sName), "is: ""(.*?)\^7"" default").Groups(1).Value
    End Function

    ' What the stand-in logged after the log had iFrom characters.
    Private Shared Function Since(ByVal iFrom As Integer) As String
        ' Callers note the log length before an action and pass it here, so only what the server
        ' logged afterwards is searched.
        Return Harness.ServerLog().Substring(iFrom)
    End Function

    ' Types into a box key by key through its KeyPress filter, as a user does.
    Private Shared Sub Type(ByVal t As TextBox, ByVal s As String)
        ' Starts from an empty box so the typed value replaces, rather than extends, what the box
        ' held.
        t.Text = ""
        For Each ch As Char In s
            Dim e As New KeyPressEventArgs(ch)
            ' Goes through the box's own KeyPress handlers; a character they mark Handled is left
            ' out, as a refused key would be.
            Raise(t, "OnKeyPress", e)
            If Not e.Handled Then t.Text &= ch
        Next
    End Sub

    Private Shared Sub Raise(ByVal c As Control, ByVal sOn As String, ByVal e As EventArgs)
        ' Finds the protected On method on Control (OnKeyPress, OnDoubleClick) and invokes it,
        ' which raises the event to every handler the form attached; a misspelt name gives Nothing
        ' and the Invoke call fails.
        GetType(Control).GetMethod(sOn, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' Selects the map with this code, showing the stock list first when it is not listed.
    Private Shared Sub Pick(ByVal f As frmRconMax, ByVal sCode As String)
        ' Clicks the stock list button only when the code is missing; if it is still missing,
        ' FindIndex returns -1, which clears the selection.
        If Not f.lstMaps.Items.Cast(Of Object).Any(Function(o) o.ToString().EndsWith("(" & sCode & ")")) Then Harness.Click(f.cmdMapListStock)
        f.lstMaps.SelectedIndex = f.lstMaps.Items.Cast(Of Object).ToList().FindIndex(Function(o) o.ToString().EndsWith("(" & sCode & ")"))
    End Sub

    Private Shared Function Boxes(ByVal c As Control, ByVal ParamArray sPrefixes As String()) As List(Of CheckBox)
        Dim l As New List(Of CheckBox)
        For Each x As Control In c.Controls
            ' Name prefixes are compared case-sensitively, and the recursion descends into every
            ' nested container, so boxes inside group boxes and tab pages are found.
            If TypeOf x Is CheckBox AndAlso sPrefixes.Any(Function(p) x.Name.StartsWith(p)) Then l.Add(CType(x, CheckBox))
            l.AddRange(Boxes(x, sPrefixes))
        Next
        Return l
    End Function

    ' The program said this in a message box; the box's text is taken off the list.
    Private Shared Sub Said(ByVal sText As String)
        ' Remove returns False when the program never showed that text, and the text doubles as
        ' the failure message; removing it lets a later identical message be checked separately.
        Assert.True(Harness.Messages.Remove(sText), sText)
    End Sub

    Private Shared Sub Until(ByVal oCondition As Func(Of Boolean))
        ' Replies are shown only once window messages are handled, so conditions that depend on
        ' them are polled by pumping rather than checked once.
        Assert.True(Harness.PumpUntil(oCondition))
    End Sub

    <Fact>
    Public Sub Maps_load_next_restart_fast_restart_and_what_map()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                ' Pick selects the map and the Load button sends it; the server's mapname then
                ' shows the load arrived.
                Pick(f, "mp_backlot")
                Harness.Click(f.cmdMapLoadMap)
                Assert.Equal("mp_backlot", Dvar("mapname"))
                Pick(f, "mp_bog")
                ' Double-clicking the map picture is a second way to load the selected map.
                Raise(f.pbMap, "OnDoubleClick", EventArgs.Empty)
                Assert.Equal("mp_bog", Dvar("mapname"))
                ' Sets the server's pending rotation directly, so the Next Map button has to move
                ' to mp_strike, the first map of that rotation.
                Rcon("sv_maprotationcurrent ""gametype sd map mp_strike""")
                Harness.Click(f.cmdMapNextMap)
                Assert.Equal("mp_strike", Dvar("mapname"))
                ' A game type waiting for the next restart takes effect with either restart.
                Rcon("g_gametype koth")
                Harness.Click(f.cmdMapRestart)
                Assert.Equal("koth", Dvar("g_gametype"))
                Rcon("g_gametype war")
                Harness.Click(f.cmdMapFastRestart)
                Assert.Equal("war", Dvar("g_gametype"))
                ' The map is changed without the program's knowledge, so the What Map button must
                ' read it from the server.
                Rcon("map mp_vacant")
                Harness.Click(f.cmdMapsWhatMap)
                ' The server info box shows the map's name, Vacant, not its code, and the list
                ' selection follows to the same map.
                Until(Function() f.txtServerMapName.Text = "Vacant")
                Assert.EndsWith("(mp_vacant)", f.lstMaps.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Map_picture_menu_loads_the_map_in_each_game_type()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Dim oTypes As New Dictionary(Of ToolStripItem, String) From {
                    {f.DominationToolStripMenuItem, "dom"}, {f.DeathMatchToolStripMenuItem, "dm"},
                    {f.HeadquartersToolStripMenuItem, "koth"}, {f.SabotageToolStripMenuItem, "sab"},
                    {f.SearchAndDestroyToolStripMenuItem, "sd"}, {f.TeamDeathMatchToolStripMenuItem, "war"}}
                ' The game type menu is the picture's right-click menu, so clicking its items is
                ' what a right-click on the picture offers.
                Assert.Same(f.ContextMapPic, f.pbMap.ContextMenuStrip)
                For Each t In oTypes
                    Pick(f, "mp_crash")
                    ' The server is moved to another map before each click, so each pass proves
                    ' the item itself loaded mp_crash.
                    Rcon("map mp_bloc")
                    Harness.Click(t.Key)
                    ' Each item sets its own game type code, e.g. Headquarters sends koth.
                    Assert.Equal(t.Value, Dvar("g_gametype"))
                    Assert.Equal("mp_crash", Dvar("mapname"))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Map_list_from_stock_custom_or_both_with_the_map_picture()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                ' The picture is named after the map code inside the user map picture folder,
                ' where the custom list finds it.
                Dim sPic As String = modGlobal.sUserMapFolder & "co_mp_cracked.png"
                ' A 7 by 5 image, so a picture of width 7 can only be this file.
                Using b As New Drawing.Bitmap(7, 5), o As New IO.FileStream(sPic, IO.FileMode.Create)
                    b.Save(o, Drawing.Imaging.ImageFormat.Png)
                End Using
                Harness.Click(f.cmdMapListCustom)
                Dim sItems = f.lstMaps.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToList()
                ' The custom list comes from usermaps.txt and ends with an entry for an unknown
                ' map, code xx.
                Assert.Equal({"Cracked Plaza - (co_mp_cracked)", "Unknow Map    - (xx)"}, sItems)
                f.lstMaps.SelectedIndex = 0
                Until(Function() f.pbMap.Image IsNot Nothing AndAlso f.pbMap.Image.Width = 7)
                Harness.Click(f.cmdMapLoadMap)
                Assert.Equal("co_mp_cracked", Dvar("mapname"))
                Harness.Click(f.cmdMapListBoth)
                ' The counts fit 21 stock maps from Get_Local_Map_List, one custom map and one
                ' unknown entry: 23 for Both, 22 for Stock.
                Assert.Equal(23, f.lstMaps.Items.Count)
                Harness.Click(f.cmdMapListStock)
                Assert.Equal(22, f.lstMaps.Items.Count)
                Pick(f, "mp_crash")
                ' Selecting a stock map swaps in the built-in mp_crash picture, recognised by its
                ' width.
                Until(Function() f.pbMap.Image.Width = Global.RconMaxMW.My.Resources.Resources.mp_crash.Width)
                IO.File.Delete(sPic)
                ' Without usermaps.txt Custom lists only the unknown map and Both only the stock maps.
                Dim sMaps As String = modGlobal.sMyDocMaxFolder & modGlobal.sUserMap
                ' usermaps.txt is moved aside and put back in Finally, so later tests find it
                ' again even when an assertion fails.
                IO.File.Move(sMaps, sMaps & ".off")
                Try
                    Harness.Click(f.cmdMapListCustom)
                    Assert.Equal(1, f.lstMaps.Items.Count)
                    Harness.Click(f.cmdMapListBoth)
                    Assert.Equal(22, f.lstMaps.Items.Count)
                    ' A line with one field after the separator is skipped.
                    IO.File.WriteAllText(sMaps, "| Short" & vbCrLf & "| Bog Two | mp_bog2 | 24 |" & vbCrLf)
                    Harness.Click(f.cmdMapListCustom)
                    ' The name is padded to 13 characters before " - (", the same layout as the
                    ' stock maps: "Bog Two" gains six spaces.
                    Assert.Equal("Bog Two       - (mp_bog2)", f.lstMaps.Items(0).ToString())
                    ' The skipped line adds nothing: mp_bog2 plus the unknown entry.
                    Assert.Equal(2, f.lstMaps.Items.Count)
                Finally
                    ' File.Move will not overwrite, so the test's own file is deleted first.
                    IO.File.Delete(sMaps)
                    IO.File.Move(sMaps & ".off", sMaps)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Map_rotation_get_add_clear_send_with_the_remaining_length()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Rcon("sv_maprotation ""gametype war map mp_crash gametype dm map mp_bog""")
                Harness.Click(f.cmdMapRotationget)
                ' The rotation is shown one gametype and map pair per line, each entry keeping the
                ' space that followed it.
                Until(Function() f.txtMapRotation.Text = "gametype war map mp_crash " & vbCrLf & "gametype dm map mp_bog" & vbCrLf)
                Harness.Click(f.cmdMapRotationClear)
                ' An empty rotation shows 0 rather than the full allowance.
                Assert.Equal("", f.txtMapRotation.Text)
                Assert.Equal("0", f.txtMapsRotationLength.Text)
                Pick(f, "mp_strike")
                Harness.Click(f.rbMapRotationSd)
                ' Adds the selected map with the ticked game type, sd.
                Harness.Click(f.cmdMapRotationAddMap)
                Assert.Equal("gametype sd map mp_strike ", f.txtMapRotation.Text)
                ' 1024 less 32, the password (6) and the rotation with one more character (26).
                Assert.Equal("960", f.txtMapsRotationLength.Text)
                Harness.Click(f.cmdMapListStock)
                Harness.Click(f.cmdMapRotationAddAll)
                Assert.Equal(22, f.txtMapRotation.Lines.Length)
                Harness.Click(f.cmdMapRotationSend)
                ' The box holds one entry per line; collapsing all whitespace to single spaces
                ' makes it comparable with the one-line server value.
                Assert.Equal(Regex.Replace(f.txtMapRotation.Text, "\s+", " ").Trim(), Dvar("sv_maprotation").Trim())
                ' After the send the server is on mp_strike, the first map of the rotation.
                Assert.Equal("mp_strike", Dvar("mapname"))
                Harness.Click(f.cmdMapRotationAddAll)
                Harness.Click(f.cmdMapRotationAddAll)
                ' Two more Add All passes overrun the allowance: the length goes negative and its
                ' box turns red.
                Assert.True(CInt(f.txtMapsRotationLength.Text) < 0)
                Assert.Equal(Drawing.Color.Red, f.txtMapsRotationLength.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Lucky_dip_builds_a_random_rotation_of_the_chosen_game_types()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Harness.Click(f.cmdMapListStock)
                ' Every game type box is cleared first, so the first click must refuse with a
                ' message.
                For Each c In Boxes(f.gbMapsLuckDip, "chkMapsLuck")
                    c.Checked = False
                Next
                Harness.Click(f.cmdMapsLuckDip)
                Said("You need to select at lease 1 game type.")
                f.chkMapsLuckyDipSabotage.Checked = True
                f.chkMapsLuckDipWar.Checked = True
                f.rbMapsLuckyDip10.Checked = True
                Harness.Click(f.cmdMapsLuckDip)
                ' Ten maps were asked for, so ten lines, each of one of the two ticked types.
                Assert.Equal(10, f.txtMapRotation.Lines.Length)
                Assert.All(f.txtMapRotation.Lines, Sub(s) Assert.Matches("^gametype (sab|war) map mp_[a-z_]+$", s))
            End Sub)
    End Sub

    <Fact>
    Public Sub Next_map_is_announced_at_the_chosen_frequency()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                f.chkMapAnnounceNextMap.Checked = False
                ' The box is unticked first, so Click ticks it and the handler saves 1 under
                ' Maps\Announce Map.
                Harness.Click(f.chkMapAnnounceNextMap)
                Dim oMaps = modGlobal.RegKeyAppRoot.OpenSubKey("Maps")
                Assert.Equal("1", oMaps.GetValue("Announce Map"))
                f.cmbNextMapAnnounceFreq.SelectedItem = "2"
                ' Frequency is chosen in minutes and saved in seconds: 2 gives 120.
                Assert.Equal("120", oMaps.GetValue("Announce Freq"))
                ' Next map is the first entry of the pending rotation: mp_farm under koth,
                ' announced as Downpour (HQ) through Get_Map_Name and Get_Game_Type's short tag.
                Rcon("sv_maprotationcurrent ""gametype koth map mp_farm gametype dm map mp_bog""")
                Dim n = Harness.ServerLog().Length
                ' 100 seconds is short of the 120-second frequency, so 1.5 seconds of pumping must
                ' bring no rotation query.
                modGlobal.dNextMapLastAnnounced = Now.AddSeconds(-100)
                Harness.Pump(1500)
                Assert.DoesNotContain("sv_maprotationcurrent", Since(n))
                ' 121 seconds is past it, so the program queries the rotation and says the next
                ' map.
                modGlobal.dNextMapLastAnnounced = Now.AddSeconds(-121)
                Until(Function() Since(n).Contains("rcon: say NEXT MAP: Downpour (HQ)"))
                ' A second click unticks the box and saves 0.
                Harness.Click(f.chkMapAnnounceNextMap)
                Assert.Equal("0", oMaps.GetValue("Announce Map"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Game_type_query_shows_the_server_game_type()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Rcon("g_gametype sab")
                ' A game type change waits for a restart, so map_restart makes sab the running
                ' type before the query.
                Rcon("map_restart")
                Harness.Click(f.cmdGameModeGetGameType)
                Until(Function() f.rbGameModeSabotage.Checked AndAlso f.txtServerGameType.Text = "Sabotage")
            End Sub)
    End Sub

    <Fact>
    Public Sub Game_mode_settings_of_each_mode_are_read()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Dim oReads As New List(Of Tuple(Of Button, String, TextBox)) From {
                    Tuple.Create(f.cmdGameModeGetWar, "scr_war_roundlimit", f.txtGameModeWarRoundLimit),
                    Tuple.Create(f.cmdGameModeGetDm, "scr_dm_numlives", f.txtGameModeDmNumberLives),
                    Tuple.Create(f.cmdGameModeGetDomFfaWar, "scr_dom_waverespawndelay", f.txtGameModeDomWaveRespawnDelay),
                    Tuple.Create(f.cmdGameModeGetKoth, "koth_capturetime", f.txtGameModeKothCaptureTime),
                    Tuple.Create(f.cmdGameModeGetSd, "scr_sd_bombtimer", f.txtGameModeSdBombTimer),
                    Tuple.Create(f.cmdGameModeGetSab, "scr_sab_planttime", f.txtGameModeSabPlantTime)}
                ' Each mode gets a different value, 12 to 17, so a reply shown in the wrong mode's
                ' box cannot pass.
                Dim i = 11
                For Each r In oReads
                    i += 1
                    Rcon(r.Item2 & " " & i)
                    Harness.Click(r.Item1)
                    Until(Function() r.Item3.Text = CStr(i))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Game_mode_send_sets_the_type_and_the_edited_settings_only()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Harness.Click(f.rbGameModeWar)
                ' War then Domination: the last radio button clicked is the type sent.
                Harness.Click(f.rbGameModeDomination)
                ' Typing marks the box as edited, which is what makes it part of the send.
                Type(f.txtGameModeWarScoreLimit, "640")
                ' Rounds, lives and wave delays of each mode, two more of HQ and the DM spawn delay.
                Dim sBoxes As New List(Of String) From {"KothPlayerRespawnDelay|koth_playerrespawndelay", "KothRoundSwitch|koth_roundswitch", "DmSpawnDelay|dm_playerrespawndelay"}
                For Each m In Split("War Dm Dom Sab Sd Koth")
                    ' Three boxes per mode, each entry pairing a box name suffix with a setting
                    ' suffix; with the three above that is 21 boxes, filled with 30 to 50.
                    sBoxes.AddRange({m & "RoundLimit|" & m & "_roundlimit", m & "NumberLives|" & m & "_numlives", m & "WaveRespawnDelay|" & m & "_waverespawndelay"})
                Next
                For i = 0 To sBoxes.Count - 1
                    ' Find searches all nested containers; index 0 throws if a box name is wrong,
                    ' failing the test at once.
                    Type(CType(f.Controls.Find("txtGameMode" & sBoxes(i).Split("|"c)(0), True)(0), TextBox), CStr(30 + i))
                Next
                ' The server holds 150 while the box shows 99, set without typing; the send must
                ' leave 150.
                Rcon("scr_dm_scorelimit 150")
                f.txtGameModeDmScoreLimit.Text = "99"
                Harness.Click(f.cmdGameTypeSend)
                Assert.Equal("dom", Dvar("g_gametype"))
                Assert.Equal("640", Dvar("scr_war_scorelimit"))
                For i = 0 To sBoxes.Count - 1
                    ' The setting name is scr_ plus the lower-case suffix, e.g. War_roundlimit
                    ' gives scr_war_roundlimit; the box name in both strings identifies a failing
                    ' box.
                    Assert.Equal(sBoxes(i) & "=" & (30 + i), sBoxes(i) & "=" & Dvar("scr_" & sBoxes(i).Split("|"c)(1).ToLower()))
                Next
                ' Not typed in: not sent.
                Assert.Equal("150", Dvar("scr_dm_scorelimit"))
                ' After the send the edited box is back in the normal colour.
                Assert.Equal(modGlobal.MyBackColour, f.txtGameModeWarScoreLimit.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Weapons_and_attachments_are_read_all_or_by_class()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Dim oWeapons = Boxes(f.tpWeapons, "chkWeapons")
                Dim oAttach = Boxes(f.tpWeapons, "chkAttachments", "chkattacments")
                ' 31 weapon and 20 attachment boxes, the sizes of Weapons and Attachments.
                Assert.Equal({31, 20}, {oWeapons.Count, oAttach.Count})
                For Each c In oWeapons.Concat(oAttach)
                    c.Checked = True
                Next
                ' The server has everything off while every box is ticked, so Get All must untick
                ' every box.
                For Each w In Weapons
                    Rcon("weap_allow_" & w & " 0")
                Next
                For Each a In Attachments
                    Rcon("attach_allow_" & a & " 0")
                Next
                Harness.Click(f.cmdWeaponsGetAll)
                Until(Function() Not oWeapons.Concat(oAttach).Any(Function(c) c.Checked))
                ' One sample box for each class read button.
                Dim oByClass As New Dictionary(Of Button, CheckBox) From {
                    {f.cmdWeaponsGetAssultRifles, f.chkWeaponsM4}, {f.cmdWeaponsGetSniperRifles, f.chkWeaponsM21},
                    {f.cmdWeaponsGetSMG, f.chkWeaponsUZI}, {f.cmdWeaponsGetLMG, f.chkWeaponsRPD},
                    {f.cmdWeaponsGetShotguns, f.chkWeaponsM1014}, {f.cmdWeaponsGetPistols, f.chkWeaponsColt45},
                    {f.cmdWeaponsGetGrenades, f.chkWeaponsSmoke}}
                For Each r In oByClass
                    ' Mid from character 11 drops the ten-letter chkWeapons prefix:
                    ' chkWeaponsColt45 gives colt45, and Smoke becomes smoke_grenade.
                    Rcon("weap_allow_" & Mid(r.Value.Name, 11).ToLower().Replace("smoke", "smoke_grenade") & " 1")
                    Harness.Click(r.Key)
                    Until(Function() r.Value.Checked)
                Next
                ' What was read is not sent back over another admin's later change.
                Rcon("attach_allow_smg_acog 1")
                Harness.Click(f.cmdWeaponsSend)
                Assert.Equal("1", Dvar("attach_allow_smg_acog"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Weapons_select_none_or_all_and_attachments_are_sent()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Dim oAttach = Boxes(f.tpWeapons, "chkAttachments", "chkattacments")
                Harness.Click(f.cmdWeaponsSelectAll)
                ' Select All then Deselect All must leave no weapon box ticked.
                Harness.Click(f.cmdWeaponsDeSelectAll)
                Assert.DoesNotContain(Boxes(f.tpWeapons, "chkWeapons"), Function(c) c.Checked)
                ' Each box is clicked; the shotgun Red Dot, assault scope and silencer and LMG scope end ticked.
                Dim oOn = {f.chkAttachmentsShotgunRedDot, f.chkAttachmentsAssaultScope, f.chkAttachmentsAssaultSilencer, f.chkAttachmentsLMGScope}
                For Each c In oAttach
                    ' Each box is set to the opposite of its wanted state and then clicked, so the
                    ' click handler runs and the box ends as wanted.
                    c.Checked = Not oOn.Contains(c)
                    Harness.Click(c)
                Next
                Harness.Click(f.cmdWeaponsSend)
                ' Every weapon went out as 0; the name before = makes a failing assertion name the
                ' setting.
                Assert.All(Weapons, Sub(w) Assert.Equal(w & "=0", w & "=" & Dvar("weap_allow_" & w)))
                Dim sOn = {"shotgun_reflex", "assault_acog", "assault_silencer", "lmg_acog"}
                ' Only the four ticked attachments are 1 on the server.
                Assert.All(Attachments, Sub(a) Assert.Equal(a & "=" & If(sOn.Contains(a), 1, 0), a & "=" & Dvar("attach_allow_" & a)))
                Harness.Click(f.cmdWeaponsSelectAll)
                Assert.All(Boxes(f.tpWeapons, "chkWeapons"), Sub(c) Assert.True(c.Checked))
                Harness.Click(f.cmdWeaponsSend)
                Assert.All(Weapons, Sub(w) Assert.Equal(w & "=1", w & "=" & Dvar("weap_allow_" & w)))
            End Sub)
    End Sub

    <Fact>
    Public Sub Class_limits_drop_weapons_and_perks_are_read()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                ' One setting changed per group, so each group's Get button is checked on its own.
                Rcon("class_sniper_limit 3")
                Rcon("class_assault_allowdrop 0")
                Rcon("perk_allow_specialty_fraggrenade 0")
                Rcon("perk_allow_specialty_rof 0")
                Rcon("perk_allow_specialty_quieter 0")
                Harness.Click(f.cmdClassLimitsGet)
                Until(Function() f.txtClassLimitSniper.Text = "3")
                Harness.Click(f.cmdClassDropWeaponsGet)
                Until(Function() Not f.chkClassDropWeaponAssault.Checked)
                Harness.Click(f.cmdPerks1Get)
                Until(Function() Not f.chkPerksFragGrenade.Checked)
                Harness.Click(f.cmdPerks2Get)
                Until(Function() Not f.chkPerksRof.Checked)
                Harness.Click(f.cmdPerks3Get)
                Until(Function() Not f.chkPerksQuieter.Checked)
                ' Everything back on, so Get All has to retick all 26 boxes and set every limit to
                ' 7.
                For Each c In Classes
                    Rcon("class_" & c & "_limit 7")
                    Rcon("class_" & c & "_allowdrop 1")
                Next
                For Each p In Perks
                    Rcon("perk_allow_" & p & " 1")
                Next
                Harness.Click(f.cmdClassPerksGetAll)
                Dim oBoxes = Boxes(f.tpClassPerk, "chkPerks", "chkClassDropWeapon")
                Assert.Equal(26, oBoxes.Count)
                Until(Function() oBoxes.All(Function(b) b.Checked))
                Assert.All(Classes, Sub(c) Assert.Equal("7", f.Controls.Find("txtClassLimit" & c, True)(0).Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub Class_limits_drop_weapons_and_perks_are_sent()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                For Each c In Boxes(f.tpClassPerk, "chkPerks", "chkClassDropWeapon")
                    ' Ticked then clicked, so each box ends unticked through its click handler and
                    ' all perk and drop settings are sent as 0.
                    c.Checked = True
                    Harness.Click(c)
                Next
                For Each c In Classes
                    ' Each limit is the class name's length, e.g. Sniper 6 and Assault 7, typed so
                    ' the key filter accepts the digits.
                    Type(CType(f.Controls.Find("txtClassLimit" & c, True)(0), TextBox), CStr(c.Length))
                Next
                Harness.Click(f.cmdClassPerksSend)
                Assert.All(Perks, Sub(p) Assert.Equal(p & "=0", p & "=" & Dvar("perk_allow_" & p)))
                Assert.All(Classes, Sub(c) Assert.Equal("0", Dvar("class_" & c & "_allowdrop")))
                Assert.All(Classes, Sub(c) Assert.Equal(CStr(c.Length), Dvar("class_" & c & "_limit")))
            End Sub)
    End Sub

    <Fact>
    Public Sub Loadouts_of_each_class_are_read_and_set_through_the_name_code_maps()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                ' Setting suffixes and combo suffixes share positions, so index i pairs
                ' class_<class>_<field> with cmbLo<Class><combo>.
                Dim sFields = Split("primary primary_attachment secondary secondary_attachment perk1 perk2 perk3")
                Dim sCombos = Split("Prim PrimAttach Sec SecAttch Perk1 Perk2 Perk3")
                ' Class: codes put on the server, the names the combos must show, and the codes the
                ' first entry of each combo sends.
                Dim oLoadouts As String()() = {
                    New String() {"SpecOps", "p90 reflex usp silencer claymore_mp specialty_rof specialty_quieter", "P90|Red Dot|USP|Silencer|Claymore|ROF|Quieter", "mp5"},
                    New String() {"Assault", "ak47 gl deserteagle none specialty_null specialty_armorvest specialty_holdbreath", "AK47|Launcher|Desert Eagle|None|<Attachment>|Armor Vest|Hold Breath", "m16"},
                    New String() {"HeavyGunner", "m60e4 grip colt45 none specialty_null specialty_fastreload specialty_pistoldeath", "M60E4|Grip|M1911|None|<Attachment>|Fast Reload|Pistol Death", "saw"},
                    New String() {"Demolitions", "m1014 reflex beretta silencer specialty_extraammo specialty_gpsjammer specialty_parabolic", "M1014|Red Dot|M9|Silencer|Extra Ammo|GPS Jammer|Parabolic", "winchester1200"},
                    New String() {"Sniper", "barrett acog deserteaglegold none specialty_detectexplosive specialty_explosivedamage specialty_grenadepulldeath", "Barrett|Scope|Golden Desert Eagle|None|Detect Explosive|Explosive Damage|Grenade Pull Death", "m40a3"}}
                ' With the restart option ticked, each Set must be followed by a fast_restart in
                ' the server log.
                f.chkLoRestartMap.Checked = True
                For Each l In oLoadouts
                    Dim sClass = l(0).ToLower()
                    Dim oCombos = sCombos.Select(Function(c) CType(f.Controls.Find("cmbLo" & l(0) & c, True)(0), ComboBox)).ToList()
                    For i = 0 To 6
                        ' Puts one code per field on the server, e.g. class_specops_primary p90.
                        Rcon("class_" & sClass & "_" & sFields(i) & " " & Split(l(1))(i))
                    Next
                    Harness.Click(f.Controls.Find("cmdLo" & l(0) & "Get", True)(0))
                    Dim sNames = l(2).Split("|"c)
                    ' Codes come back as combo names, e.g. specialty_null shows as <Attachment>,
                    ' the last perk1 entry of Loadout_Table.
                    Until(Function() oCombos.Select(Function(c) c.Text).SequenceEqual(sNames))
                    For Each c In oCombos
                        ' Index 0 of each combo is the first entry of its list, so Set must send
                        ' each list's first code: beretta, none, specialty_specialgrenade and so
                        ' on.
                        c.SelectedIndex = 0
                    Next
                    Dim n = Harness.ServerLog().Length
                    Harness.Click(f.Controls.Find("cmdLo" & l(0) & "Set", True)(0))
                    Assert.Equal({l(3), "none", "beretta", "none", "specialty_specialgrenade", "specialty_bulletdamage", "specialty_longersprint"},
                                 sFields.Select(Function(x) Dvar("class_" & sClass & "_" & x)))
                    Assert.Contains("rcon: fast_restart", Since(n))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Nothing_is_sent_without_a_map_an_edit_or_a_full_loadout()
        Harness.Ui(
            Sub()
                Dim f = Harness.Connect()
                Harness.Click(f.cmdMapRotationget)
                ' Waits until the rotation read has cleared the change flag, then pumps a little
                ' more so late replies are logged before the log length is taken.
                Harness.PumpUntil(Function() Not modGlobal.Dc.MapRotationChanges)
                Harness.Pump(500)
                Dim n = Harness.ServerLog().Length
                ' An unchanged rotation is not sent.
                Harness.Click(f.cmdMapRotationSend)
                Pick(f, "mp_crash")
                ' No map selected: Load sends nothing and says Please select a map.
                f.lstMaps.SelectedIndex = -1
                Harness.Click(f.cmdMapLoadMap)
                ' Add Map with no selection gives the rotation message.
                Harness.Click(f.cmdMapRotationAddMap)
                Harness.Click(f.cmdMapListCustom)
                ' The last custom entry is the unknown map, which Load must not send.
                f.lstMaps.SelectedIndex = f.lstMaps.Items.Count - 1
                Harness.Click(f.cmdMapLoadMap)
                ' A blank perk 2 makes Set refuse the whole sniper loadout.
                f.cmbLoSniperPerk2.SelectedIndex = -1
                Harness.Click(f.cmdLoSniperSet)
                ' None of the refused actions reached the server as a map, rotation or class
                ' command.
                Assert.DoesNotMatch("rcon: (map|sv_maprotation|class_)", Since(n))
                Said("Please select a map.")
                Said("Please select the map that is to be added to the rotation")
                Said("You must select a value for each item.")
            End Sub)
    End Sub

End Class
