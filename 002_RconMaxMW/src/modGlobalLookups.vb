Imports System.Text.RegularExpressions

''' <summary>
''' Name and code lookups for loadouts, game types and maps, and the small text and timing helpers.
''' The loadout combos show names; the server's class_* settings hold codes.
''' </summary>
Partial Module modGlobal

    ' Pause after each rcon send, in milliseconds.
    Private Const iDelayMeMilliseconds As Integer = 250

#Region "Loadout tables"

    ''' <summary>
    ''' One loadout list as a table: row 0 holds the server codes, row 1 the names shown in the
    ''' combos, in list order. sList is a class name ("assault", "specops", "heavygunner",
    ''' "demolitions", "sniper") for its primaries, the class name plus "_attachment" for their
    ''' attachments, or "secondary", "secondary_attachment", "perk1", "perk2", "perk3". An unknown
    ''' list gives a table with no columns. The last perk1 entry stands for a primary attachment
    ''' (launcher or grip) that takes the perk 1 slot, and each class's perk-taking attachment is
    ''' the last entry of its attachment list, as the loadout combos expect.
    ''' </summary>
    Public Function Loadout_Table(ByVal sList As String) As String(,)
        Dim sItems As String = ""
        Select Case LCase(sList)
            Case "assault"
                sItems = "m16|M16A4;ak47|AK47;m4|M4;g3|G3;g36c|G36C;m14|M14;mp44|MP44"
            Case "specops"
                sItems = "mp5|MP5;skorpion|Skorpion;uzi|Mini-Uzi;ak74u|AK74u;p90|P90"
            Case "heavygunner"
                sItems = "saw|M249 SAW;rpd|RPD;m60e4|M60E4"
            Case "demolitions"
                sItems = "winchester1200|W1200;m1014|M1014"
            Case "sniper"
                sItems = "m40a3|M40A3;barrett|Barrett;remington700|R700;m21|M21;dragunov|Dragunov"
            Case "assault_attachment"
                sItems = "none|None;reflex|Red Dot;silencer|Silencer;acog|Scope;gl|Launcher"
            Case "specops_attachment"
                sItems = "none|None;reflex|Red Dot;silencer|Silencer;acog|Scope"
            Case "heavygunner_attachment"
                sItems = "none|None;reflex|Red Dot;acog|Scope;grip|Grip"
            Case "demolitions_attachment"
                sItems = "none|None;reflex|Red Dot;grip|Grip"
            Case "sniper_attachment"
                sItems = "none|None;acog|Scope"
            Case "secondary"
                sItems = "beretta|M9;usp|USP;colt45|M1911;deserteagle|Desert Eagle;deserteaglegold|Golden Desert Eagle"
            Case "secondary_attachment"
                sItems = "none|None;silencer|Silencer"
            Case "perk1"
                sItems = "specialty_specialgrenade|Special Grenade x 3;specialty_fraggrenade|Frag Grenade;" & _
                         "specialty_extraammo|Extra Ammo;specialty_detectexplosive|Detect Explosive;" & _
                         "c4_mp|C4;claymore_mp|Claymore;rpg_mp|RPG;specialty_null|<Attachment>"
            Case "perk2"
                sItems = "specialty_bulletdamage|Bullet Damage;specialty_armorvest|Armor Vest;" & _
                         "specialty_fastreload|Fast Reload;specialty_rof|ROF;specialty_gpsjammer|GPS Jammer;" & _
                         "specialty_explosivedamage|Explosive Damage"
            Case "perk3"
                sItems = "specialty_longersprint|Longer Sprint;specialty_bulletaccuracy|Bullet Accuracy;" & _
                         "specialty_pistoldeath|Pistol Death;specialty_grenadepulldeath|Grenade Pull Death;" & _
                         "specialty_bulletpenetration|Bullet Penetration;specialty_holdbreath|Hold Breath;" & _
                         "specialty_quieter|Quieter;specialty_parabolic|Parabolic"
        End Select

        If sItems = "" Then
            Return New String(1, -1) {}
        End If

        Dim saItems() As String = sItems.Split(";"c)
        Dim saTable(1, saItems.Length - 1) As String
        Dim i As Integer
        For i = 0 To saItems.Length - 1
            saTable(0, i) = saItems(i).Split("|"c)(0)
            saTable(1, i) = saItems(i).Split("|"c)(1)
        Next
        Return saTable
    End Function

    ''' <summary>
    ''' Finds sFind in row iFrom of a loadout list (case is ignored) and returns the same column of
    ''' row iTo. Text that is not in the list comes back unchanged.
    ''' </summary>
    Private Function Loadout_Lookup(ByVal sList As String, ByVal sFind As String, ByVal iFrom As Integer, ByVal iTo As Integer) As String
        Dim saTable(,) As String = Loadout_Table(sList)
        Dim i As Integer
        For i = 0 To saTable.GetLength(1) - 1
            If LCase(saTable(iFrom, i)) = LCase(Trim(sFind)) Then
                Return saTable(iTo, i)
            End If
        Next
        Return sFind
    End Function

#End Region

#Region "Loadout names to codes"

    ''' <summary>Perk name in slot sPerkSlot ("perk1", "perk2", "perk3") to its server code.</summary>
    Public Function Perk_Code(ByVal sPerkSlot As String, ByVal sName As String) As String
        Return Loadout_Lookup(sPerkSlot, sName, 1, 0)
    End Function

    ''' <summary>Primary weapon name of class sClass to its server code.</summary>
    Public Function Weapon_Code_Prim(ByVal sClass As String, ByVal sName As String) As String
        Return Loadout_Lookup(sClass, sName, 1, 0)
    End Function

    ''' <summary>Primary attachment name of class sClass to its server code.</summary>
    Public Function Weapon_Code_Prim_Attach(ByVal sClass As String, ByVal sName As String) As String
        Return Loadout_Lookup(sClass & "_attachment", sName, 1, 0)
    End Function

    ''' <summary>Secondary weapon name to its server code; the same for every class.</summary>
    Public Function Weapon_Code_Sec(ByVal sName As String) As String
        Return Loadout_Lookup("secondary", sName, 1, 0)
    End Function

    ''' <summary>Secondary attachment name to its server code; the same for every class.</summary>
    Public Function Weapon_Code_Sec_Attach(ByVal sName As String) As String
        Return Loadout_Lookup("secondary_attachment", sName, 1, 0)
    End Function

#End Region

#Region "Loadout codes to names"

    ''' <summary>Server perk code in slot sPerkSlot to the name shown in the combo.</summary>
    Public Function Perk_Name(ByVal sPerkSlot As String, ByVal sCode As String) As String
        Return Loadout_Lookup(sPerkSlot, sCode, 0, 1)
    End Function

    ''' <summary>Server primary weapon code of class sClass to the name shown in the combo.</summary>
    Public Function Weapon_Name_Prim(ByVal sClass As String, ByVal sCode As String) As String
        Return Loadout_Lookup(sClass, sCode, 0, 1)
    End Function

    ''' <summary>Server primary attachment code of class sClass to the name shown in the combo.</summary>
    Public Function Weapon_Name_Prim_Attach(ByVal sClass As String, ByVal sCode As String) As String
        Return Loadout_Lookup(sClass & "_attachment", sCode, 0, 1)
    End Function

    ''' <summary>Server secondary weapon code to the name shown in the combo.</summary>
    Public Function Weapon_Name_Sec(ByVal sCode As String) As String
        Return Loadout_Lookup("secondary", sCode, 0, 1)
    End Function

    ''' <summary>Server secondary attachment code to the name shown in the combo.</summary>
    Public Function Weapon_Name_Sec_Attach(ByVal sCode As String) As String
        Return Loadout_Lookup("secondary_attachment", sCode, 0, 1)
    End Function

#End Region

#Region "Game types and maps"

    ''' <summary>
    ''' Game type code (g_gametype) to its name: the full name ("Team Death Match") when bFullName
    ''' is True, as in the server info box, otherwise the short tag of the game type buttons
    ''' ("TDM"), as in the next-map announcement. An unknown code (a mod's game type) comes back
    ''' unchanged.
    ''' </summary>
    Public Function Get_Game_Type(ByVal sCode As String, Optional ByVal bFullName As Boolean = False) As String
        Dim sFull As String
        Dim sShort As String
        Select Case LCase(Trim(sCode))
            Case "dm" : sFull = "Death Match" : sShort = "DM"
            Case "war" : sFull = "Team Death Match" : sShort = "TDM"
            Case "dom" : sFull = "Domination" : sShort = "DOM"
            Case "koth" : sFull = "Head Quarters" : sShort = "HQ"
            Case "sab" : sFull = "Sabotage" : sShort = "SAB"
            Case "sd" : sFull = "Search and Destroy" : sShort = "SD"
            Case Else
                Return sCode
        End Select
        If bFullName Then Return sFull
        Return sShort
    End Function

    ''' <summary>
    ''' Map code (mapname, e.g. "mp_crash") to the map's name ("Crash"). Custom and unknown maps
    ''' come back as their code.
    ''' </summary>
    Public Function Get_Map_Name(ByVal sCode As String) As String
        Select Case LCase(Trim(sCode))
            Case "mp_backlot" : Return "Backlot"
            Case "mp_bloc" : Return "Bloc"
            Case "mp_bog" : Return "Bog"
            Case "mp_broadcast" : Return "Broadcast"
            Case "mp_cargoship" : Return "Wet Work"
            Case "mp_carentan" : Return "Chinatown"
            Case "mp_citystreets" : Return "District"
            Case "mp_convoy" : Return "Ambush"
            Case "mp_countdown" : Return "Countdown"
            Case "mp_crash" : Return "Crash"
            Case "mp_crash_snow" : Return "Winter Crash"
            Case "mp_creek" : Return "Creek"
            Case "mp_crossfire" : Return "Crossfire"
            Case "mp_farm" : Return "Downpour"
            Case "mp_killhouse" : Return "Killhouse"
            Case "mp_overgrown" : Return "Overgrown"
            Case "mp_pipeline" : Return "Pipeline"
            Case "mp_shipment" : Return "Shipment"
            Case "mp_showdown" : Return "Showdown"
            Case "mp_strike" : Return "Strike"
            Case "mp_vacant" : Return "Vacant"
        End Select
        Return sCode
    End Function

    ''' <summary>
    ''' Adds the stock maps to the map list as "Name - (code)", the name padded to 13 characters.
    ''' </summary>
    Public Sub Get_Local_Map_List()
        Dim sCode As String
        For Each sCode In Split("mp_backlot mp_bloc mp_bog mp_broadcast mp_cargoship mp_carentan mp_citystreets mp_convoy " & _
                                "mp_countdown mp_crash mp_crash_snow mp_creek mp_crossfire mp_farm mp_killhouse mp_overgrown " & _
                                "mp_pipeline mp_shipment mp_showdown mp_strike mp_vacant")
            frmRconMax.lstMaps.Items.Add(Get_Map_Name(sCode).PadRight(13, " ") & " - (" & sCode & ")")
        Next
    End Sub

#End Region

#Region "Text and timing helpers"

    ''' <summary>
    ''' Removes the colour codes (^ followed by a digit) from a player or server name.
    ''' </summary>
    Public Function NoColour(ByVal sText As String) As String
        Return Regex.Replace(sText & "", "\^[0-9]", "")
    End Function

    ''' <summary>
    ''' A byte count from an FTP listing as the size suffix of a tree node, e.g. "2048" gives
    ''' " (2.00 KB)". The node handlers cut the text back at the last " (".
    ''' </summary>
    Public Function Convert_Bytes(ByVal sBytes As String) As String
        Dim dBytes As Double = Val(sBytes)
        If dBytes < 1024 Then Return " (" & dBytes & " bytes)"
        If dBytes < 1048576 Then Return " (" & Format(dBytes / 1024, "0.00") & " KB)"
        If dBytes < 1073741824 Then Return " (" & Format(dBytes / 1048576, "0.00") & " MB)"
        Return " (" & Format(dBytes / 1073741824, "0.00") & " GB)"
    End Function

    ''' <summary>
    ''' Waits a quarter of a second after an rcon send so commands do not reach the server too
    ''' quickly. The window handles no messages meanwhile, so the replies are shown after the
    ''' handler that sent the commands has finished (the send-command box and the double-click
    ''' connect set their state after sending).
    ''' </summary>
    Public Sub DelayMe()
        System.Threading.Thread.Sleep(iDelayMeMilliseconds)
    End Sub

#End Region

End Module
