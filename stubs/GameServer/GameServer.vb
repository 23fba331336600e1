' STAND-IN for the game's dedicated server (the remote console, "rcon", over UDP) and for the
' PunkBuster server's UCON stream, so that 002_RconMaxMW can run against something on 127.0.0.1.
' It is not a game server: it keeps a table of dvars and a list of players and answers each rcon
' command the way the program's parser (modProcessRxData.vb, ProcessPlayerData) expects.
'
' Start (either form):
'   mono GameServer.exe +set net_port 28960 +set rcon_password secret [+set sv_playersfile FILE]
'        [+set sv_logfile FILE] [+set <dvar> <value> ...] [+exec FILE] [+map MAP] [+map_rotate]
'   mono GameServer.exe <port> <password> [playersfile] [logfile]
' The socket is bound to 127.0.0.1 only (net_ip is kept in the table but not used). The log goes
' to sv_logfile, else GameServer.log next to the exe. +exec reads `set <dvar> "<value>"` lines.
'
' Players file: one player a line, "<num> <score> <ping> <guid> <name>" (name may hold spaces);
' lines starting with # or // are skipped. num is the client number 0-63 as in `status`.
'
' Standard input, one command a line (EOF only stops reading):
'   join <num> <name> [<32-hex guid>]   a player connects in client slot num
'   leave <num>                         the player in slot num disconnects
'   say <name|num> <text>               the player says text in the chat
'   ucon <line>                         any line, sent as it is to the UCON clients
'   quit                                end the process
'
' Wire: every datagram is FF FF FF FF + text in code page 1252. Requests "rcon <password>
' <command>"; replies "print\n" + whole lines ending in \n, at most ~1200 bytes a datagram.
' UCON: `pb_sv_uconadd <type> <ip> <login> <password>` registers a login; the UCON client logs in
' by sending "uconlogin <login> <password>" from its own UDP address (then "uconalive ..." now and
' then); the server answers with an "accepted" line and a New Connection line for each player, and
' from then on every UCON line goes to that address as one datagram "ucon <line>", without a
' timestamp (the client adds it).
' PunkBuster slots are the client number + 1.

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module GameServer

    Class Dvar
        Public Name As String
        Public Value As String
        Public DefaultValue As String
        ' The value a latched dvar takes at the next map load or restart, Nothing when none waits.
        Public Latched As String
    End Class

    Class Player
        Public Num As Integer
        Public Name As String
        Public Guid As String
        Public Score As Integer
        Public Ping As Integer
    End Class

    Private Wire As Encoding
    Private Sock As UdpClient
    Private LogFile As String = ""
    Private ReadOnly Lock As New Object
    Private ReadOnly Dvars As New Dictionary(Of String, Dvar)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly DvarOrder As New List(Of String)
    Private ReadOnly Players As New SortedDictionary(Of Integer, Player)
    Private ReadOnly Bans As New List(Of Player)
    ' Each entry: type, ip, login, password (pb_sv_uconadd).
    Private ReadOnly UconEntries As New List(Of String())
    Private ReadOnly UconClients As New List(Of IPEndPoint)
    Private bQuit As Boolean = False

    Private Const PB As String = "^3PunkBuster Server: "
    Private Const PB_VERSION As String = "PunkBuster Server (v1.760 | A1390 C2.287) Enabled"
    Private Const MAX_DATAGRAM As Integer = 1200

    ' Dvars whose new value waits for the next map load or restart.
    Private ReadOnly LatchedNames As String() = {"sv_maxclients", "g_gametype"}

    ' Dvars listed by `serverinfo`, in this order, as "name" padded to 20 characters + value.
    Private ReadOnly ServerInfoNames As String() = {
        "_Admin", "_Email", "_Location", "_Website", "g_compassShowEnemies", "g_gametype", "gamename",
        "mapname", "protocol", "shortversion", "sv_allowAnonymous", "sv_disableClientConsole",
        "sv_floodprotect", "sv_hostname", "sv_maxclients", "sv_maxPing", "sv_maxRate", "sv_minPing",
        "sv_privateClients", "sv_punkbuster", "sv_pure", "sv_voice", "scr_hardcore", "scr_oldschool",
        "scr_team_fftype", "scr_game_allowkillcam"}

    ' Every dvar the program reads or sets, with its default: name, value pairs.
    Private ReadOnly Defaults As String() = {
        "net_ip", "127.0.0.1", "net_port", "28960", "rcon_password", "", "dedicated", "2",
        "fs_game", "", "fs_savepath", "", "sv_playersfile", "", "sv_logfile", "",
        "sv_hostname", "CoD4Host", "_Admin", "", "_Email", "", "_Location", "", "_Maps", "", "_Website", "",
        "gamename", "Call of Duty 4", "protocol", "6", "shortversion", "1.7",
        "mapname", "mp_crash", "g_gametype", "war", "g_rconmax", "0",
        "sv_maxclients", "24", "sv_privateClients", "0", "sv_minPing", "0", "sv_maxPing", "0",
        "sv_maxRate", "5000", "sv_pure", "1", "sv_voice", "0", "sv_voicequality", "1",
        "sv_allowAnonymous", "0", "sv_disableClientConsole", "0", "sv_floodprotect", "1",
        "sv_punkbuster", "1", "sv_kickBanTime", "300", "sv_reconnectlimit", "3", "sv_timeout", "240",
        "sv_connectTimeout", "90", "sv_privatePassword", "", "g_password", "",
        "g_allowvote", "1", "g_antilag", "1", "g_gravity", "800", "g_compassShowEnemies", "0",
        "scr_team_fftype", "0", "scr_teambalance", "0", "scr_game_spectatetype", "1",
        "scr_game_allowkillcam", "1", "scr_hardcore", "0", "scr_oldschool", "0", "scr_game_perks", "1",
        "scr_game_onlyheadshots", "0", "scr_game_forceuav", "0", "scr_game_hardpoints", "1",
        "scr_hardpoint_allowartillery", "1", "scr_hardpoint_allowuav", "1",
        "scr_hardpoint_allowhelicopter", "1",
        "scr_heli_maxhealth", "1100", "scr_heli_target_recognition", "0.5", "scr_heli_turretclipsize", "40",
        "sv_maprotation", "gametype war map mp_crash gametype dm map mp_backlot gametype dom map mp_strike gametype sd map mp_crossfire",
        "sv_maprotationcurrent", "",
        "scr_dm_scorelimit", "150", "scr_dm_timelimit", "10", "scr_dm_playerrespawndelay", "0",
        "scr_dm_roundlimit", "1", "scr_dm_numlives", "0", "scr_dm_waverespawndelay", "0",
        "scr_dom_scorelimit", "200", "scr_dom_timelimit", "0", "scr_dom_playerrespawndelay", "0",
        "scr_dom_roundlimit", "1", "scr_dom_numlives", "0", "scr_dom_waverespawndelay", "0",
        "scr_war_scorelimit", "750", "scr_war_timelimit", "10", "scr_war_playerrespawndelay", "0",
        "scr_war_roundlimit", "1", "scr_war_numlives", "0", "scr_war_waverespawndelay", "0",
        "scr_sd_scorelimit", "4", "scr_sd_timelimit", "2.5", "scr_sd_playerrespawndelay", "0",
        "scr_sd_roundlimit", "0", "scr_sd_numlives", "1", "scr_sd_waverespawndelay", "0",
        "scr_sd_roundswitch", "3", "scr_sd_bombtimer", "45", "scr_sd_planttime", "5",
        "scr_sd_defusetime", "5", "scr_sd_multibomb", "0",
        "scr_sab_scorelimit", "0", "scr_sab_timelimit", "20", "scr_sab_playerrespawndelay", "7.5",
        "scr_sab_roundlimit", "4", "scr_sab_numlives", "0", "scr_sab_waverespawndelay", "0",
        "scr_sab_roundswitch", "1", "scr_sab_bombtimer", "30", "scr_sab_planttime", "2.5",
        "scr_sab_defusetime", "5", "scr_sab_hotpotato", "0",
        "scr_koth_scorelimit", "250", "scr_koth_timelimit", "15", "scr_koth_playerrespawndelay", "0",
        "scr_koth_roundlimit", "1", "scr_koth_numlives", "0", "scr_koth_waverespawndelay", "0",
        "scr_koth_roundswitch", "1", "koth_autodestroytime", "60", "koth_kothmode", "0",
        "koth_spawntime", "0", "koth_capturetime", "20", "koth_destroytime", "10",
        "koth_spawnDelay", "45", "koth_delayPlayer", "1",
        "weap_allow_mp5", "1", "weap_allow_skorpion", "1", "weap_allow_uzi", "1", "weap_allow_ak74u", "1",
        "weap_allow_p90", "1", "weap_allow_m16", "1", "weap_allow_ak47", "1", "weap_allow_m4", "1",
        "weap_allow_g3", "1", "weap_allow_g36c", "1", "weap_allow_m14", "1", "weap_allow_mp44", "1",
        "weap_allow_m1014", "1", "weap_allow_winchester1200", "1", "weap_allow_saw", "1",
        "weap_allow_rpd", "1", "weap_allow_m60e4", "1", "weap_allow_dragunov", "1",
        "weap_allow_m40a3", "1", "weap_allow_barrett", "1", "weap_allow_remington700", "1",
        "weap_allow_m21", "1", "weap_allow_beretta", "1", "weap_allow_colt45", "1", "weap_allow_usp", "1",
        "weap_allow_deserteagle", "1", "weap_allow_deserteaglegold", "1",
        "weap_allow_frag_grenade", "1", "weap_allow_concussion_grenade", "1",
        "weap_allow_flash_grenade", "1", "weap_allow_smoke_grenade", "1",
        "attach_allow_smg_none", "1", "attach_allow_smg_reflex", "1", "attach_allow_smg_silencer", "1",
        "attach_allow_smg_acog", "1", "attach_allow_assault_none", "1", "attach_allow_assault_gl", "1",
        "attach_allow_assault_reflex", "1", "attach_allow_assault_silencer", "1",
        "attach_allow_assault_acog", "1", "attach_allow_shotgun_none", "1",
        "attach_allow_shotgun_reflex", "1", "attach_allow_shotgun_grip", "1",
        "attach_allow_lmg_none", "1", "attach_allow_lmg_reflex", "1", "attach_allow_lmg_grip", "1",
        "attach_allow_lmg_acog", "1", "attach_allow_sniper_none", "1", "attach_allow_sniper_acog", "1",
        "attach_allow_pistol_none", "1", "attach_allow_pistol_silencer", "1",
        "class_assault_limit", "64", "class_specops_limit", "64", "class_heavygunner_limit", "64",
        "class_demolitions_limit", "64", "class_sniper_limit", "64",
        "class_assault_allowdrop", "1", "class_specops_allowdrop", "1", "class_heavygunner_allowdrop", "1",
        "class_demolitions_allowdrop", "1", "class_sniper_allowdrop", "1",
        "perk_allow_specialty_detectexplosive", "1", "perk_allow_specialty_extraammo", "1",
        "perk_allow_specialty_fraggrenade", "1", "perk_allow_specialty_specialgrenade", "1",
        "perk_allow_specialty_parabolic", "1", "perk_allow_specialty_gpsjammer", "1",
        "perk_allow_specialty_explosivedamage", "1", "perk_allow_specialty_bulletdamage", "1",
        "perk_allow_specialty_rof", "1", "perk_allow_specialty_fastreload", "1",
        "perk_allow_specialty_armorvest", "1", "perk_allow_specialty_holdbreath", "1",
        "perk_allow_specialty_quieter", "1", "perk_allow_specialty_longersprint", "1",
        "perk_allow_specialty_pistoldeath", "1", "perk_allow_specialty_grenadepulldeath", "1",
        "perk_allow_specialty_bulletpenetration", "1", "perk_allow_specialty_bulletaccuracy", "1",
        "perk_allow_c4_mp", "1", "perk_allow_claymore_mp", "1", "perk_allow_rpg_mp", "1",
        "class_assault_primary", "m16", "class_assault_primary_attachment", "gl",
        "class_assault_secondary", "beretta", "class_assault_secondary_attachment", "none",
        "class_assault_perk1", "specialty_null", "class_assault_perk2", "specialty_bulletdamage",
        "class_assault_perk3", "specialty_longersprint",
        "class_specops_primary", "mp5", "class_specops_primary_attachment", "silencer",
        "class_specops_secondary", "usp", "class_specops_secondary_attachment", "none",
        "class_specops_perk1", "c4_mp", "class_specops_perk2", "specialty_bulletdamage",
        "class_specops_perk3", "specialty_quieter",
        "class_heavygunner_primary", "saw", "class_heavygunner_primary_attachment", "none",
        "class_heavygunner_secondary", "usp", "class_heavygunner_secondary_attachment", "none",
        "class_heavygunner_perk1", "specialty_specialgrenade", "class_heavygunner_perk2", "specialty_armorvest",
        "class_heavygunner_perk3", "specialty_bulletpenetration",
        "class_demolitions_primary", "winchester1200", "class_demolitions_primary_attachment", "none",
        "class_demolitions_secondary", "beretta", "class_demolitions_secondary_attachment", "none",
        "class_demolitions_perk1", "rpg_mp", "class_demolitions_perk2", "specialty_explosivedamage",
        "class_demolitions_perk3", "specialty_longersprint",
        "class_sniper_primary", "m40a3", "class_sniper_primary_attachment", "none",
        "class_sniper_secondary", "beretta", "class_sniper_secondary_attachment", "silencer",
        "class_sniper_perk1", "specialty_specialgrenade", "class_sniper_perk2", "specialty_bulletdamage",
        "class_sniper_perk3", "specialty_bulletpenetration"}

    Sub Main(ByVal args As String())

        Try
            Wire = Encoding.GetEncoding(1252)
        Catch ex As Exception
            Wire = Encoding.GetEncoding(28591)
        End Try

        Dim i As Integer
        For i = 0 To Defaults.Length - 2 Step 2
            Set_Dvar(Defaults(i), Defaults(i + 1), True)
        Next

        Parse_Command_Line(args)

        LogFile = Get_Value("sv_logfile")
        If LogFile = "" Then LogFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GameServer.log")

        Dim iPort As Integer
        If Not Integer.TryParse(Get_Value("net_port"), iPort) Then
            Console.Error.WriteLine("Bad net_port: " & Get_Value("net_port"))
            Environment.Exit(2)
        End If

        If Get_Value("sv_playersfile") <> "" Then Load_Players(Get_Value("sv_playersfile"))

        Sock = New UdpClient(New IPEndPoint(IPAddress.Loopback, iPort))

        Log("started on 127.0.0.1:" & iPort & ", " & Players.Count & " player(s), log " & LogFile)

        Dim rx As New Thread(AddressOf Receive_Loop)
        rx.IsBackground = True
        rx.Start()

        ' Lines typed on standard input feed the UCON stream. At end of input the server keeps on.
        Dim sLine As String = Console.In.ReadLine()
        Do While sLine IsNot Nothing
            SyncLock Lock
                Console_Command(sLine.Trim())
            End SyncLock
            sLine = Console.In.ReadLine()
        Loop

        Thread.Sleep(Timeout.Infinite)

    End Sub

#Region "Command line, config files, players file"

    Private Sub Parse_Command_Line(ByVal args As String())

        If args.Length > 0 AndAlso Not args(0).StartsWith("+") Then
            ' Plain form: <port> <password> [playersfile] [logfile]
            If args.Length > 0 Then Set_Dvar("net_port", args(0), True)
            If args.Length > 1 Then Set_Dvar("rcon_password", args(1), True)
            If args.Length > 2 Then Set_Dvar("sv_playersfile", args(2), True)
            If args.Length > 3 Then Set_Dvar("sv_logfile", args(3), True)
            Exit Sub
        End If

        ' Dedicated-server form: +<command> <args...> +<command> ...
        Dim i As Integer = 0
        Do While i < args.Length
            Dim sCmd As String = args(i)
            Dim lArgs As New List(Of String)
            i += 1
            Do While i < args.Length AndAlso Not args(i).StartsWith("+")
                lArgs.Add(args(i))
                i += 1
            Loop
            Select Case LCase(sCmd)
                Case "+set"
                    If lArgs.Count >= 1 Then
                        Set_Dvar(lArgs(0), String.Join(" ", lArgs.GetRange(1, lArgs.Count - 1).ToArray()), True)
                    End If
                Case "+exec"
                    If lArgs.Count >= 1 Then Exec_File(lArgs(0))
                Case "+map"
                    If lArgs.Count >= 1 Then Load_Map(lArgs(0))
                Case "+map_rotate"
                    Map_Rotate()
                Case Else
                    Console.WriteLine("ignored on the command line: " & sCmd & " " & String.Join(" ", lArgs.ToArray()))
            End Select
        Loop

    End Sub

    ' Runs a config file as the server's exec does: each line is a console command, // starts a
    ' comment outside quotes. The file is looked for as given, then under fs_savepath, fs_game and
    ' main, then next to the exe.
    Private Function Exec_File(ByVal sName As String) As List(Of String)

        Dim lOut As New List(Of String)
        Dim sFound As String = ""
        Dim lTry As New List(Of String)
        lTry.Add(sName)
        Dim sSave As String = Get_Value("fs_savepath")
        If sSave <> "" Then
            If Get_Value("fs_game") <> "" Then lTry.Add(Path.Combine(Path.Combine(sSave, Get_Value("fs_game")), sName))
            lTry.Add(Path.Combine(Path.Combine(sSave, "main"), sName))
        End If
        lTry.Add(Path.Combine(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "main"), sName))
        lTry.Add(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sName))
        For Each s As String In lTry
            If File.Exists(s) Then
                sFound = s
                Exit For
            End If
        Next
        If sFound = "" Then
            lOut.Add("couldn't exec " & sName)
            Console.WriteLine("couldn't exec " & sName)
            Return lOut
        End If

        lOut.Add("execing " & sName)
        For Each sLine As String In File.ReadAllLines(sFound, Wire)
            sLine = Strip_Comment(sLine).Trim()
            If sLine <> "" Then lOut.AddRange(Execute(sLine))
        Next
        Return lOut

    End Function

    Private Function Strip_Comment(ByVal sLine As String) As String
        Dim bQuote As Boolean = False
        Dim i As Integer
        For i = 0 To sLine.Length - 2
            If sLine(i) = """"c Then bQuote = Not bQuote
            If Not bQuote AndAlso sLine(i) = "/"c AndAlso sLine(i + 1) = "/"c Then Return sLine.Substring(0, i)
        Next
        Return sLine
    End Function

    Private Sub Load_Players(ByVal sFile As String)

        For Each sLine As String In File.ReadAllLines(sFile, Wire)
            sLine = sLine.Trim()
            If sLine = "" OrElse sLine.StartsWith("#") OrElse sLine.StartsWith("//") Then Continue For
            Dim parts As String() = sLine.Split(New Char() {" "c, ControlChars.Tab}, 5, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length < 5 Then
                Console.WriteLine("players file: skipped line: " & sLine)
                Continue For
            End If
            Dim p As New Player
            p.Num = CInt(parts(0))
            p.Score = CInt(parts(1))
            p.Ping = CInt(parts(2))
            p.Guid = parts(3)
            p.Name = parts(4).Trim()
            Players(p.Num) = p
        Next

    End Sub

#End Region

#Region "Dvars"

    Private Function Get_Value(ByVal sName As String) As String
        If Dvars.ContainsKey(sName) Then Return Dvars(sName).Value
        Return ""
    End Function

    ' Sets a dvar; creates it when bCreate. A latched dvar keeps its value until the next map load
    ' or restart and answers "<name> will be changed upon restarting.".
    Private Function Set_Dvar(ByVal sName As String, ByVal sValue As String, ByVal bCreate As Boolean) As List(Of String)

        Dim lOut As New List(Of String)
        If Not Dvars.ContainsKey(sName) Then
            If Not bCreate Then Return lOut
            Dim d As New Dvar
            d.Name = sName
            d.Value = sValue
            d.DefaultValue = sValue
            Dvars(sName) = d
            DvarOrder.Add(sName)
            Return lOut
        End If

        Dim dv As Dvar = Dvars(sName)
        If Array.IndexOf(LatchedNames, LCase(dv.Name)) >= 0 AndAlso Is_Running() Then
            If sValue = dv.Value Then
                dv.Latched = Nothing
            Else
                dv.Latched = sValue
                lOut.Add(dv.Name & " will be changed upon restarting.")
            End If
        Else
            dv.Value = sValue
        End If
        Return lOut

    End Function

    ' Latching starts once the server is up; on the command line a latched dvar is set at once.
    Private Function Is_Running() As Boolean
        Return Sock IsNot Nothing
    End Function

    Private Sub Apply_Latched()
        For Each d As Dvar In Dvars.Values
            If d.Latched IsNot Nothing Then
                d.Value = d.Latched
                d.Latched = Nothing
            End If
        Next
    End Sub

    Private Function Read_Dvar(ByVal d As Dvar) As List(Of String)
        Dim lOut As New List(Of String)
        lOut.Add("""" & d.Name & """ is: """ & d.Value & "^7"" default: """ & d.DefaultValue & "^7""")
        ' Every dvar reports this same domain line here. The real server prints a domain that fits
        ' the dvar's type and range.
        lOut.Add("  Domain is any text")
        Return lOut
    End Function

    ' The value of "<dvar> <value>": one pair of quotes is taken off; an opening quote with no
    ' closing one gives the text after it.
    Private Function Unquote(ByVal sText As String) As String
        sText = sText.Trim()
        If sText.StartsWith("""") Then
            Dim iEnd As Integer = sText.IndexOf(""""c, 1)
            If iEnd < 0 Then Return sText.Substring(1)
            Return sText.Substring(1, iEnd - 1)
        End If
        Return sText
    End Function

#End Region

#Region "Maps"

    Private Sub Load_Map(ByVal sMap As String)
        ' Loading a map here only applies latched values and changes mapname. Players stay, scores
        ' are untouched and nothing goes to UCON, whereas a real map load reloads the level for
        ' every client.
        Apply_Latched()
        Set_Dvar("mapname", sMap, True)
    End Sub

    ' Takes the next "gametype X map Y" from sv_maprotationcurrent (refilled from sv_maprotation
    ' when empty), loads it and keeps the rest as the current rotation.
    Private Sub Map_Rotate()

        Dim sCurrent As String = Get_Value("sv_maprotationcurrent").Trim()
        If sCurrent = "" Then sCurrent = Get_Value("sv_maprotation").Trim()
        Dim tokens As String() = sCurrent.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim sGameType As String = ""
        Dim sMap As String = ""
        Dim i As Integer = 0
        Do While i < tokens.Length - 1
            If LCase(tokens(i)) = "gametype" Then
                sGameType = tokens(i + 1)
                i += 2
            ElseIf LCase(tokens(i)) = "map" Then
                sMap = tokens(i + 1)
                i += 2
                Exit Do
            Else
                i += 1
            End If
        Loop
        Dim sRest As String = ""
        If i < tokens.Length Then sRest = String.Join(" ", tokens, i, tokens.Length - i)
        Dvars("sv_maprotationcurrent").Value = sRest

        Apply_Latched()
        If sGameType <> "" Then Dvars("g_gametype").Value = sGameType
        If sMap <> "" Then Dvars("mapname").Value = sMap

    End Sub

#End Region

#Region "Players"

    Private Function NoColour(ByVal sName As String) As String
        Dim sb As New StringBuilder
        Dim i As Integer = 0
        Do While i < sName.Length
            If sName(i) = "^"c AndAlso i + 1 < sName.Length Then
                i += 2
            Else
                sb.Append(sName(i))
                i += 1
            End If
        Loop
        Return sb.ToString()
    End Function

    Private Function Find_Player(ByVal sName As String) As Player
        For Each p As Player In Players.Values
            If String.Compare(NoColour(p.Name), NoColour(sName), True) = 0 Then Return p
        Next
        Return Nothing
    End Function

    Private Function Player_Address(ByVal p As Player) As String
        Return "127.0.0.1:" & (29000 + p.Num)
    End Function

    Private Function Status() As List(Of String)
        Dim lOut As New List(Of String)
        lOut.Add("map: " & Get_Value("mapname"))
        lOut.Add("num score ping guid                             name            lastmsg address               qport rate")
        lOut.Add("--- ----- ---- -------------------------------- --------------- ------- --------------------- ----- -----")
        For Each p As Player In Players.Values
            ' Here lastmsg is always 50, qport is 1000 plus the client number and rate is always
            ' 25000. The real status takes all three from each client's connection.
            lOut.Add(p.Num.ToString().PadLeft(3) & " " & p.Score.ToString().PadLeft(5) & " " & p.Ping.ToString().PadLeft(4) & " " &
                     p.Guid.PadRight(32) & " " & (p.Name & "^7").PadRight(15) & " " & "50".PadLeft(7) & " " &
                     Player_Address(p).PadRight(21) & " " & (1000 + p.Num).ToString().PadLeft(5) & " " & "25000")
        Next
        Return lOut
    End Function

    ' A player leaves the server: kicked (with the game's kick line on the UCON stream) or not.
    Private Sub Drop_Player(ByVal p As Player, ByVal bKicked As Boolean)
        Players.Remove(p.Num)
        If bKicked Then Ucon_Send("->Kicked: " & p.Name & "^7 EXE_PLAYERKICKED")
        Ucon_Send("PunkBuster Server: Lost Connection (slot #" & (p.Num + 1) & ") " & Player_Address(p) & " " & p.Guid & "(-) " & p.Name & "^7")
    End Sub

    Private Function Kick(ByVal p As Player, ByVal sHow As String, ByVal bBan As Boolean) As List(Of String)
        Dim lOut As New List(Of String)
        ' Bans live only in this list for the life of the process and are matched by guid at join.
        ' The real server also writes them to its ban file, so they survive a restart.
        If bBan Then Bans.Add(p)
        Log(sHow & ": " & p.Num & " " & p.Name & " " & p.Guid)
        Drop_Player(p, True)
        lOut.Add(p.Name & "^7 EXE_PLAYERKICKED")
        Return lOut
    End Function

    Private Function Kick_Num(ByVal sArg As String, ByVal sHow As String, ByVal bBan As Boolean) As List(Of String)
        Dim lOut As New List(Of String)
        Dim n As Integer
        sArg = Unquote(sArg)
        If Not Integer.TryParse(sArg, n) OrElse n < 0 OrElse n > 63 Then
            lOut.Add("Bad client slot: " & sArg)
            Return lOut
        End If
        If Not Players.ContainsKey(n) Then
            lOut.Add("Client " & n & " is not active")
            Return lOut
        End If
        Return Kick(Players(n), sHow, bBan)
    End Function

    Private Function Kick_Name(ByVal sArg As String, ByVal sHow As String, ByVal bBan As Boolean) As List(Of String)
        Dim lOut As New List(Of String)
        Dim sName As String = Unquote(sArg)
        If LCase(sName) = "all" Then
            For Each p As Player In New List(Of Player)(Players.Values)
                lOut.AddRange(Kick(p, sHow, bBan))
            Next
            Return lOut
        End If
        Dim pl As Player = Find_Player(sName)
        If pl Is Nothing Then
            lOut.Add("Player " & sName & " is not on the server")
            Return lOut
        End If
        Return Kick(pl, sHow, bBan)
    End Function

    Private Function Unban(ByVal sArg As String) As List(Of String)
        Dim lOut As New List(Of String)
        Dim sName As String = Unquote(sArg)
        For Each p As Player In Bans
            If String.Compare(NoColour(p.Name), NoColour(sName), True) = 0 Then
                Bans.Remove(p)
                lOut.Add("Unbanned " & sName)
                Return lOut
            End If
        Next
        lOut.Add("No banned user has name " & sName)
        Return lOut
    End Function

#End Region

#Region "PunkBuster"

    Private Function Pb_Command(ByVal sWord As String, ByVal sRest As String) As List(Of String)

        Dim lOut As New List(Of String)
        Dim args As String() = sRest.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

        Select Case LCase(sWord)
            Case "pb_sv_ver"
                lOut.Add(PB & PB_VERSION)
            Case "pb_sv_restart"
                ' No restart happens here; only the restart and version lines are printed, and
                ' nothing else changes.
                lOut.Add(PB & "Restarting")
                lOut.Add(PB & PB_VERSION)
            Case "pb_sv_update"
                ' No update check is made; only the request line is printed.
                lOut.Add(PB & "Auto Update Check Requested")
            Case "pb_sv_writecfg"
                ' No file is written here; the line only reports the write that the real
                ' pb_sv_writecfg does.
                lOut.Add(PB & "Settings Written to [pb/pbsv.cfg]")
            Case "pb_sv_usessionlimit"
                lOut.Add(PB & "pb_sv_USessionLimit set to " & sRest)
            Case "pb_sv_uconlist"
                lOut.Add(PB & "UCON List:")
                Dim i As Integer = 1
                For Each e As String() In UconEntries
                    lOut.Add(PB & i & ") type " & e(0) & " " & e(1) & " " & e(2))
                    i += 1
                Next
                lOut.Add(PB & "End of UCON List (" & UconEntries.Count & " Entries)")
            Case "pb_sv_uconadd"
                If args.Length < 4 Then
                    lOut.Add(PB & "pb_sv_uconadd needs: <type> <ip> <login> <password>")
                Else
                    UconEntries.RemoveAll(Function(x) x(2) = args(2))
                    UconEntries.Add(New String() {args(0), args(1), args(2), args(3)})
                    lOut.Add(PB & "UCON Entry Added (" & args(2) & ")")
                End If
            Case "pb_sv_getss"
                Dim p As Player = Pb_Slot_Player(sRest)
                If p Is Nothing Then
                    lOut.Add(PB & "Player Slot " & sRest & " Not Found")
                Else
                    ' No screenshot is taken or stored here; only the request line is printed.
                    lOut.Add(PB & "Screenshot Requested from (slot #" & (p.Num + 1) & ") " & p.Name)
                End If
            Case "pb_sv_kick"
                Dim p As Player = Nothing
                If args.Length > 0 Then p = Pb_Slot_Player(args(0))
                If p Is Nothing Then
                    lOut.Add(PB & "Player Slot " & sRest & " Not Found")
                Else
                    Dim sReason As String = ""
                    Dim iReason As Integer = sRest.IndexOf(""""c)
                    If iReason >= 0 Then sReason = Unquote(sRest.Substring(iReason))
                    Dim sMinutes As String = ""
                    If args.Length > 1 Then sMinutes = args(1)
                    lOut.Add(PB & "Kick Command Issued (" & sReason & ") for " & sMinutes & " minutes (slot #" & (p.Num + 1) & ") " & p.Name)
                    Ucon_Send("PunkBuster Server: Kick Command Issued (" & sReason & ") for " & sMinutes & " minutes (slot #" & (p.Num + 1) & ") " & p.Name)
                    Log("pb kick: " & p.Num & " " & p.Name & " " & p.Guid)
                    Drop_Player(p, False)
                End If
            Case Else
                ' Every other pb_sv_ command is answered as accepted and has no effect here,
                ' whatever the real PunkBuster command would do.
                lOut.Add(PB & "Command Accepted (" & sWord & ")")
        End Select
        Return lOut

    End Function

    Private Function Pb_Slot_Player(ByVal sSlot As String) As Player
        Dim n As Integer
        If Integer.TryParse(sSlot.Trim(), n) AndAlso Players.ContainsKey(n - 1) Then Return Players(n - 1)
        Return Nothing
    End Function

    Private Sub Ucon_Login(ByVal sText As String, ByVal remote As IPEndPoint)

        Dim args As String() = sText.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If args.Length < 3 OrElse Not UconEntries.Exists(Function(x) x(2) = args(1) AndAlso x(3) = args(2)) Then
            Log("UCON login refused from " & remote.ToString() & ": " & sText)
            Exit Sub
        End If
        ' "uconalive" is the client's periodic repeat: it only counts when the server lost the
        ' client (a restart); a "uconlogin" always gets the accepted line and the players again.
        Dim bKnown As Boolean = UconClients.Exists(Function(ep) ep.Equals(remote))
        If bKnown AndAlso args(0) = "uconalive" Then Exit Sub
        If Not bKnown Then UconClients.Add(remote)
        Log("UCON client " & remote.ToString() & " logged in as " & args(1))
        Ucon_Send_To(remote, "PunkBuster Server: UCON connection accepted (" & args(1) & ")")
        For Each p As Player In Players.Values
            Ucon_Send_To(remote, New_Connection_Line(p))
        Next

    End Sub

    Private Function New_Connection_Line(ByVal p As Player) As String
        Return "PunkBuster Server: New Connection (slot #" & (p.Num + 1) & ") " & Player_Address(p) & " [" & p.Guid & "] """ & p.Name & "^7"""
    End Function

    Private Sub Ucon_Send(ByVal sLine As String)
        Log("UCON (" & UconClients.Count & " client(s)): " & sLine)
        For Each ep As IPEndPoint In UconClients
            Ucon_Send_To(ep, sLine)
        Next
    End Sub

    Private Sub Ucon_Send_To(ByVal ep As IPEndPoint, ByVal sLine As String)
        Dim b As Byte() = Prefixed("ucon " & sLine)
        Try
            Sock.Send(b, b.Length, ep)
        Catch ex As SocketException
            Log("UCON send to " & ep.ToString() & " failed: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Standard input"

    Private Sub Console_Command(ByVal sLine As String)

        If sLine = "" Then Exit Sub
        Log("stdin: " & sLine)
        Dim parts As String() = sLine.Split(New Char() {" "c}, 2, StringSplitOptions.RemoveEmptyEntries)
        Dim sRest As String = ""
        If parts.Length > 1 Then sRest = parts(1).Trim()

        Select Case LCase(parts(0))
            Case "join"
                Dim a As String() = sRest.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim n As Integer
                If a.Length < 2 OrElse Not Integer.TryParse(a(0), n) OrElse n < 0 OrElse n > 63 Then
                    Console.WriteLine("usage: join <num 0-63> <name> [<guid>]")
                    Exit Sub
                End If
                Dim p As New Player
                p.Num = n
                ' Ping is fixed at 50 for joined players and never changes. The real server
                ' measures it for each client.
                p.Ping = 50
                Dim iLast As Integer = a.Length - 1
                If a.Length > 2 AndAlso System.Text.RegularExpressions.Regex.IsMatch(a(iLast), "^[0-9a-fA-F]{32}$") Then
                    p.Guid = a(iLast)
                    iLast -= 1
                Else
                    ' With no 32-hex guid on the line, the guid is the MD5 of the name, so the
                    ' same name always gets the same guid. A real player's guid comes from the
                    ' client, not from the name.
                    p.Guid = Make_Guid(a(1))
                End If
                p.Name = String.Join(" ", a, 1, iLast)
                For Each b As Player In Bans
                    If b.Guid = p.Guid Then
                        Log("join refused, banned: " & p.Name & " " & p.Guid)
                        Exit Sub
                    End If
                Next
                If Players.ContainsKey(n) Then Drop_Player(Players(n), False)
                Players(n) = p
                Ucon_Send(New_Connection_Line(p))
            Case "leave"
                Dim n As Integer
                If Integer.TryParse(sRest, n) AndAlso Players.ContainsKey(n) Then
                    Drop_Player(Players(n), False)
                Else
                    Console.WriteLine("no player in slot " & sRest)
                End If
            Case "say"
                Dim a As String() = sRest.Split(New Char() {" "c}, 2)
                If a.Length < 2 Then
                    Console.WriteLine("usage: say <name|num> <text>")
                    Exit Sub
                End If
                Dim sName As String = a(0)
                Dim n As Integer
                If Integer.TryParse(a(0), n) AndAlso Players.ContainsKey(n) Then
                    sName = Players(n).Name
                ElseIf Find_Player(a(0)) IsNot Nothing Then
                    sName = Find_Player(a(0)).Name
                End If
                Ucon_Send("->" & sName & ChrW(&HFA) & a(1))
            Case "ucon"
                Ucon_Send(sRest)
            Case "quit"
                Log("quit")
                Environment.Exit(0)
            Case Else
                Console.WriteLine("commands: join <num> <name> [<guid>] | leave <num> | say <name|num> <text> | ucon <line> | quit")
        End Select

    End Sub

    Private Function Make_Guid(ByVal sName As String) As String
        Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            Dim h As Byte() = md5.ComputeHash(Encoding.UTF8.GetBytes(sName))
            Return BitConverter.ToString(h).Replace("-", "").ToLower()
        End Using
    End Function

#End Region

#Region "Network"

    Private Sub Receive_Loop()

        Do
            Dim remote As New IPEndPoint(IPAddress.Any, 0)
            Dim data As Byte()
            Try
                data = Sock.Receive(remote)
            Catch ex As SocketException
                Continue Do
            End Try
            SyncLock Lock
                Try
                    Handle_Datagram(data, remote)
                Catch ex As Exception
                    Log("error: " & ex.ToString())
                End Try
            End SyncLock
            If bQuit Then
                Log("quit")
                Environment.Exit(0)
            End If
        Loop

    End Sub

    Private Sub Handle_Datagram(ByVal data As Byte(), ByVal remote As IPEndPoint)

        If data.Length < 4 OrElse data(0) <> &HFF OrElse data(1) <> &HFF OrElse data(2) <> &HFF OrElse data(3) <> &HFF Then
            Log("dropped a datagram from " & remote.ToString() & " without the FF FF FF FF prefix: " &
                BitConverter.ToString(data, 0, Math.Min(16, data.Length)))
            Exit Sub
        End If

        Dim sText As String = Wire.GetString(data, 4, data.Length - 4)

        If sText.StartsWith("uconlogin ") OrElse sText.StartsWith("uconalive ") Then
            Ucon_Login(sText, remote)
            Exit Sub
        End If

        ' Only rcon requests get an answer here. Other connectionless queries, such as getstatus
        ' and getinfo, are only logged, while the real server answers them.
        If Not sText.StartsWith("rcon ") Then
            Log("ignored from " & remote.ToString() & ": " & sText)
            Exit Sub
        End If

        Dim sRest As String = sText.Substring(5)
        Dim iSpace As Integer = sRest.IndexOf(" "c)
        Dim sPassword As String = sRest
        Dim sCommand As String = ""
        If iSpace >= 0 Then
            sPassword = sRest.Substring(0, iSpace)
            sCommand = sRest.Substring(iSpace + 1)
        End If

        Dim lOut As New List(Of String)
        If Get_Value("rcon_password") = "" Then
            Log(remote.ToString() & " rcon (no rcon_password set): " & sCommand)
            lOut.Add("The server must set 'rcon_password' for clients to use 'rcon'.")
        ElseIf sPassword <> Get_Value("rcon_password") Then
            Log(remote.ToString() & " rcon BAD PASSWORD: " & sCommand)
            lOut.Add("Invalid password.")
        Else
            Log(remote.ToString() & " rcon: " & sCommand)
            lOut = Execute(sCommand)
        End If
        Reply(remote, lOut)

    End Sub

    Private Function Prefixed(ByVal sText As String) As Byte()
        Dim b As Byte() = Wire.GetBytes(sText)
        Dim outb(b.Length + 3) As Byte
        outb(0) = &HFF : outb(1) = &HFF : outb(2) = &HFF : outb(3) = &HFF
        Array.Copy(b, 0, outb, 4, b.Length)
        Return outb
    End Function

    ' Sends "print\n" + lines, each ending in \n, in as many datagrams as needed; a line is never
    ' split, and at least one datagram goes out.
    Private Sub Reply(ByVal remote As IPEndPoint, ByVal lines As List(Of String))

        Dim sb As New StringBuilder("print" & vbLf)
        Dim iCount As Integer = 0
        For Each sLine As String In lines
            If iCount > 0 AndAlso 4 + sb.Length + sLine.Length + 1 > MAX_DATAGRAM Then
                Send_Datagram(remote, sb.ToString())
                sb = New StringBuilder("print" & vbLf)
                iCount = 0
            End If
            sb.Append(sLine).Append(vbLf)
            iCount += 1
        Next
        Send_Datagram(remote, sb.ToString())

    End Sub

    Private Sub Send_Datagram(ByVal remote As IPEndPoint, ByVal sText As String)
        Dim b As Byte() = Prefixed(sText)
        Sock.Send(b, b.Length, remote)
    End Sub

#End Region

#Region "Commands"

    Private Function Execute(ByVal sCommand As String) As List(Of String)

        Dim lOut As New List(Of String)
        sCommand = sCommand.Trim()
        If sCommand = "" Then Return lOut

        Dim iSpace As Integer = sCommand.IndexOf(" "c)
        Dim sWord As String = sCommand
        Dim sRest As String = ""
        If iSpace >= 0 Then
            sWord = sCommand.Substring(0, iSpace)
            sRest = sCommand.Substring(iSpace + 1).Trim()
        End If

        Select Case LCase(sWord)
            Case "set"
                Dim iName As Integer = sRest.IndexOf(" "c)
                If sRest = "" Then
                    lOut.Add("USAGE: set <variable> <value>")
                ElseIf iName < 0 Then
                    lOut.AddRange(Set_Dvar(sRest, "", True))
                Else
                    lOut.AddRange(Set_Dvar(sRest.Substring(0, iName), Unquote(sRest.Substring(iName + 1)), True))
                End If
            Case "serverinfo"
                lOut.Add("Server info settings:")
                For Each sName As String In ServerInfoNames
                    lOut.Add(Dvars(sName).Name.PadRight(20) & Dvars(sName).Value)
                Next
            Case "status"
                lOut.AddRange(Status())
            ' Here the text is dropped: nothing is logged, sent to the UCON clients or delivered
            ' anywhere. The real command broadcasts it to the players.
            Case "say"
                ' The text goes to the players; the console shows nothing back.
            Case "clientkick"
                lOut.AddRange(Kick_Num(sRest, "clientkick", False))
            Case "tempbanclient"
                ' Here tempbanclient only kicks and records no ban, so the player can join again
                ' at once. The real server also bars the player for a time.
                lOut.AddRange(Kick_Num(sRest, "tempbanclient", False))
            Case "banclient"
                lOut.AddRange(Kick_Num(sRest, "banclient", True))
            Case "kick"
                lOut.AddRange(Kick_Name(sRest, "kick", False))
            Case "onlykick"
                lOut.AddRange(Kick_Name(sRest, "onlykick", False))
            Case "banuser"
                lOut.AddRange(Kick_Name(sRest, "banuser", True))
            Case "unbanuser"
                lOut.AddRange(Unban(sRest))
            Case "map"
                If sRest = "" Then
                    lOut.Add("USAGE: map <mapname>")
                Else
                    Load_Map(Unquote(sRest))
                End If
            Case "map_rotate"
                Map_Rotate()
            Case "map_restart", "fast_restart"
                ' Here a restart only applies latched values. No round restarts and player scores
                ' stay as they are, unlike a real map_restart or fast_restart.
                Apply_Latched()
            Case "exec"
                lOut.AddRange(Exec_File(Unquote(sRest)))
            Case "quit"
                bQuit = True
            Case Else
                If LCase(sWord).StartsWith("pb_sv_") Then
                    lOut.AddRange(Pb_Command(sWord, sRest))
                ElseIf Dvars.ContainsKey(sWord) Then
                    If sRest = "" Then
                        lOut.AddRange(Read_Dvar(Dvars(sWord)))
                    Else
                        lOut.AddRange(Set_Dvar(sWord, Unquote(sRest), False))
                    End If
                Else
                    lOut.Add("Unknown command """ & sWord & """")
                End If
        End Select
        Return lOut

    End Function

#End Region

    Private Sub Log(ByVal sText As String)
        Dim sLine As String = Now.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & " " & sText
        Console.WriteLine(sLine)
        If LogFile = "" Then Exit Sub
        Try
            File.AppendAllText(LogFile, sLine & vbLf, Wire)
        Catch ex As IOException
            Console.WriteLine("log file: " & ex.Message)
        End Try
    End Sub

End Module
