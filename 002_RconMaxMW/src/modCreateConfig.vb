Imports RconMaxMW.modGlobal
Imports RconMaxMW.modFiles
Imports RconMaxMW.frmRconMax

''' <summary>
''' Every builder reads its values straight from frmRconMax controls and builds one string in
''' memory. Nothing is written until Create_Config_Files is called at the end of each builder, so an
''' exception before that point writes no file.
''' </summary>
Module modCreateConfig
    ''' <summary>
    ''' Builds the weapon control file: class weapon drop switches, then allowed weapons and
    ''' attachments by weapon group. All values come from checkboxes on the main form, so the form
    ''' must exist and be loaded before this runs.
    ''' </summary>
    Public Sub Create_Config_Weapons()

        ' The whole file is gathered in this one string, which starts empty and grows by
        ' concatenation. Each section appends a three-line heading and then one line per setting,
        ' so the order of the statements below is exactly the order of the lines in the output.
        ' Moving a group of statements moves its lines in the file, because nothing in this
        ' builder sorts or regroups them afterwards. The text exists only in memory until the
        ' final call hands it on.
        Dim sNewStr As String = ""
        ' Each setting name is padded to 35 characters so the values line up in one column.
        ' PadRight leaves a name of 35 or more characters unchanged, and then the name and value
        ' run together with no space between them. Every name in this file must stay shorter than
        ' 35 characters; the longest here is 29.
        Dim iPadding As Integer = 35
        ' Every setting line starts with this prefix, whose trailing space separates it from the
        ' padded name. A line is built as prefix, padded name, value and CRLF, with nothing
        ' between the padding and the value. Example: the assault drop name has 23 characters, so
        ' PadRight(35) adds 12 spaces. A checked box then gives a 40-character line: the
        ' four-character prefix, the name, 12 spaces and 1, followed by the line break.
        Dim sConst As String = "set "
        ' The name and value holders are shared by every setting in turn. Each statement pair
        ' overwrites both before the append. A setting can only get a stale name or value if a new
        ' entry leaves out one of the two assignments, so any new entry needs both.
        Dim sDvarString As String = ""
        Dim sDvarVal As String = ""
        Dim sQuote As String = """"
        ' A divider line is "//" padded with asterisks to 50 characters: "//" plus 48 asterisks,
        ' then CRLF. Because it starts with "//", the whole line is a comment in the output file.
        Dim sFiller As String = "//".PadRight(50, "*"c) & ControlChars.CrLf

        ' The header is three comment lines: a title, the program version and the creation date.
        ' Each begins with two slashes, so none of them is a setting line. The version is read
        ' from sAppVer, which this module only reads and never sets.
        sNewStr = sNewStr & "//RconMax(MW) Weapon Control Config File" & ControlChars.CrLf
        sNewStr = sNewStr & "//Created using RconMax(MW) version " & sAppVer & ControlChars.CrLf
        ' The header date uses the current culture: full day name, two-digit day, full month name
        ' and four-digit year. The output therefore varies with the machine's regional settings.
        sNewStr = sNewStr & "//Created on " & Format(Now, "dddd dd MMMM yyyy") & ControlChars.CrLf
        ' One empty line separates the header from the first section. After this point the weapon
        ' file has no more empty lines, and each group is marked only by a divider, its heading
        ' and a second divider.
        sNewStr = sNewStr & ControlChars.CrLf
        ' This divider, heading, divider pattern opens every group in this builder. A new group
        ' should repeat all three lines so the layout stays uniform and its heading stays a
        ' comment line rather than a setting.
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Enables Dropping Of Weapons By Classes" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The five class drop switches are written in the order assault, specops, heavy gunner,
        ' demolitions, sniper. Each reads its own checkbox, so they are independent of one another
        ' and of the weapon switches that follow. Unchecking all five still writes five lines,
        ' each set to 0; the block is never shortened or left out.
        sDvarString = "class_assault_allowdrop".PadRight(iPadding)
        ' Each checkbox becomes an unquoted 1 when checked and 0 when not. The same pattern
        ' repeats for every weapon, attachment and class drop switch below.
        If Not frmRconMax.chkClassDropWeaponAssault.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        ' The value is appended without quotes, directly after the padding, so an unchecked
        ' assault box puts 0 as the 40th character of the line. The same append statement closes
        ' every setting below; only the name and value assigned before it change from one setting
        ' to the next.
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_allowdrop".PadRight(iPadding)
        If Not frmRconMax.chkClassDropWeaponSpecOps.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_allowdrop".PadRight(iPadding)
        If Not frmRconMax.chkClassDropWeaponHeavyGunner.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_allowdrop".PadRight(iPadding)
        If Not frmRconMax.chkClassDropWeaponDemolitions.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_allowdrop".PadRight(iPadding)
        If Not frmRconMax.chkClassDropWeaponSniper.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        ' Groups after the drop block begin directly with their opening divider, with no empty
        ' line before it. The divider that opens a group is therefore the only thing that
        ' separates it from the last line of the group before.
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Assault Rifles" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' Weapon switches use the weap_allow_ prefix, and attachment switches use attach_allow_
        ' plus the group name. Each weapon line reads exactly one checkbox and depends on no other
        ' line. A group with every weapon unchecked is still written in full, with every line set
        ' to 0.
        sDvarString = "weap_allow_m16".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM16.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_ak47".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsAK47.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_m4".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM4.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_g3".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsG3.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_g36c".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsG36C.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_m14".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM14.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_mp44".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsMP44.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Assault Attachments" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' Each attachment group opens with a none switch and then lists that group's attachments.
        ' Groups do not share checkboxes. The reflex line appears in four groups and the acog line
        ' in four, and each copy is written from its own box, so the same attachment can be
        ' allowed in one group and refused in another.
        sDvarString = "attach_allow_assault_none".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsAssaultNone.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_assault_gl".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsAssaultLauncher.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_assault_reflex".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsAssaultRedDot.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_assault_silencer".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsAssaultSilencer.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_assault_acog".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsAssaultScope.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//SMG" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The SMG group follows the assault rifle pattern with five weapon lines. Its names are 14
        ' to 19 characters long, so each gets between 21 and 16 spaces of padding before its 0 or
        ' 1.
        sDvarString = "weap_allow_mp5".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsMP5.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_skorpion".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsSKORPION.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_uzi".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsUZI.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_ak74u".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsAK74U.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_p90".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsP90.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//SMG Attachments" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The SMG attachment set has four lines and no launcher line, unlike the five-line assault
        ' set. Adding an attachment to any group takes both a checkbox for it to read and a
        ' name-and-value pair here, placed where it should appear in the file.
        sDvarString = "attach_allow_smg_none".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsSMGNone.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_smg_reflex".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsSMGRedDot.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_smg_silencer".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsSMGSilencer.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_smg_acog".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsSMGScope.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Shotguns" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' Only two shotguns are written. The longer name has 25 characters and still gets 10
        ' spaces of padding, well inside the 35-character column.
        sDvarString = "weap_allow_m1014".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM1014.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_winchester1200".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsWinchester1200.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Shotgun Attachments" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The shotgun set writes none, reflex and grip. Grip appears only in this group and the
        ' LMG group, each with its own checkbox, so changing one does not affect the other.
        sDvarString = "attach_allow_shotgun_none".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsShotgunNone.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_shotgun_reflex".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsShotgunRedDot.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_shotgun_grip".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsShotgunGrip.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//LMG" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The LMG group writes three weapon lines. Its attachment group below writes four, the
        ' same count as the SMG group, but with grip in place of silencer.
        sDvarString = "weap_allow_saw".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsSAW.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_rpd".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsRPD.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_m60e4".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM60E4.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//LMG Attachments" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sDvarString = "attach_allow_lmg_none".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsLMGNone.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_lmg_reflex".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsLMGRedDot.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_lmg_grip".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsLMGGrip.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_lmg_acog".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsLMGScope.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Sniper Rifles" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' Five sniper rifles are written. Nothing ties a setting name to its checkbox except the
        ' two statements sitting side by side, so when a line is edited the name string and the
        ' control must be changed together.
        sDvarString = "weap_allow_dragunov".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsDragunov.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_m40a3".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM40A3.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_barrett".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsBarrett.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_remington700".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsRemington700.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_m21".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsM21.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Sniper Rifle Attachments" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The sniper attachment group has only none and acog, the smallest of the rifle attachment
        ' sets. Each line still reads its own checkbox.
        sDvarString = "attach_allow_sniper_none".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsSniperNone.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_sniper_acog".PadRight(iPadding)
        If Not frmRconMax.chkAttachmentsSniperScope.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Pistols" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' Five pistol lines are written. The gold variant has its own name and checkbox, so it can
        ' be allowed or refused separately from the plain one.
        sDvarString = "weap_allow_beretta".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsBeretta.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_colt45".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsColt45.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_usp".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsUSP.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_deserteagle".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsDesertEagle.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_deserteaglegold".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsDesertEagleGold.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Pistol Attachments" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The pistol attachment group writes two lines, none and silencer. It is the last
        ' attachment group; only the grenade group follows it.
        sDvarString = "attach_allow_pistol_none".PadRight(iPadding)
        If Not frmRconMax.chkattacmentsPistolNone.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "attach_allow_pistol_silencer".PadRight(iPadding)
        If Not frmRconMax.chkattacmentsPistolSilencer.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Grenades" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' Grenades are the last group. Their names are the longest in this file: the concussion
        ' line has 29 characters, which leaves 6 spaces before its value. Any new group must be
        ' appended before the hand-off call below, or its lines are not part of the text passed
        ' on.
        sDvarString = "weap_allow_frag_grenade".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsFrag.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_concussion_grenade".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsConcussion.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_flash_grenade".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsFlash.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "weap_allow_smoke_grenade".PadRight(iPadding)
        If Not frmRconMax.chkWeaponsSmoke.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        ' This is the last line appended, so the text ends with the CRLF of the smoke grenade line
        ' and has no empty line after it.
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        ' The finished text and the target file name are handed to Create_Config_Files. The name
        ' "weaponcontrol.cfg" must match the exec line written at the end of Create_Config_Server.
        Create_Config_Files(sNewStr, "weaponcontrol.cfg")

    End Sub

    ''' <summary>
    ''' Builds the player control file: class limits, allowed perks, one loadout block per class,
    ''' and fixed move speeds. The loadout blocks are written in the order assault, specops,
    ''' demolitions, heavy gunner, sniper, which is not the order of the class limit block.
    ''' </summary>
    Public Sub Create_Config_Players()

        ' The player file is gathered in one string in statement order, as in the weapon builder,
        ' and is handed on only through the final call. An exception raised in any of the lookup
        ' functions below therefore stops the builder before that call is reached.
        Dim sNewStr As String = ""
        ' The fallback limit is kept as text so it can be appended without conversion. It applies
        ' only to the five class limit boxes, each time one of them is exactly empty.
        Dim defClassLimit As String = "64"
        ' Names are padded to 45 characters so the values line up in one column. Names of 45
        ' characters or more get no padding and would touch the value. The longest names here,
        ' such as the secondary attachment settings, are 38 characters.
        Dim iPadding As Integer = 45
        ' Lines here take the weapon file's form: prefix, name padded to 45, and an unquoted
        ' value. Example: the assault limit name has 19 characters, so 26 spaces follow it. An
        ' empty box then gives the prefix, the name, 26 spaces and 64, a 51-character line before
        ' the CRLF.
        Dim sConst As String = "set "
        Dim sDvarString As String = ""
        Dim sDvarVal As String = ""
        Dim sQuote As String = """"
        ' The divider here is padded to 55 characters: "//" plus 53 asterisks.
        Dim sFiller As String = "//".PadRight(55, "*"c) & ControlChars.CrLf


        ' The header has the same three comment lines as the weapon file and differs only in the
        ' title. One empty line follows it before the first section.
        sNewStr = sNewStr & "//RconMax(MW) Player Control Config File" & ControlChars.CrLf
        sNewStr = sNewStr & "//Created using RconMax(MW) version " & sAppVer & ControlChars.CrLf
        sNewStr = sNewStr & "//Created on " & Format(Now, "dddd dd MMMM yyyy") & ControlChars.CrLf
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The limit lines follow the order assault, specops, heavy gunner, demolitions, sniper.
        ' This is the same order as the class drop switches in the weapon file and the move speeds
        ' at the end of this file.
        sNewStr = sNewStr & "//The Number Of Players Which Can Choose Each Class" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sDvarString = "class_assault_limit".PadRight(iPadding)
        ' Class limits are written as the raw box text without quotes, so the text must already be
        ' a value the server accepts.
        sDvarVal = frmRconMax.txtClassLimitAssault.Text
        ' Only an exactly empty box falls back to the limit of 64. Text of only spaces, or text
        ' that is not a number, is written unchanged.
        If sDvarVal = "" Then sDvarVal = defClassLimit
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_limit".PadRight(iPadding)
        ' Each class reads its own limit box and applies the same empty check. The five limits are
        ' not compared with one another or with any player count, so the file holds whatever
        ' combination the boxes contain.
        sDvarVal = frmRconMax.txtClassLimitSpecOps.Text
        If sDvarVal = "" Then sDvarVal = defClassLimit
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_limit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtClassLimitHeavyGunner.Text
        If sDvarVal = "" Then sDvarVal = defClassLimit
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_limit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtClassLimitDemolitions.Text
        If sDvarVal = "" Then sDvarVal = defClassLimit
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_limit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtClassLimitSniper.Text
        If sDvarVal = "" Then sDvarVal = defClassLimit
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Perks" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The 21 perk switches each read one checkbox. They allow or refuse a perk as a whole.
        ' Which perk a class starts with is written separately in the loadout blocks below,
        ' through the slot lookup. Nothing in this builder checks that a perk chosen for a loadout
        ' is also allowed here.
        sDvarString = "perk_allow_specialty_parabolic".PadRight(iPadding)
        ' Perk switches follow the same rule: checked writes 1, unchecked writes 0, with no
        ' quotes.
        If Not frmRconMax.chkPerksParabolic.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_gpsjammer".PadRight(iPadding)
        If Not frmRconMax.chkPerksGpsJammer.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_holdbreath".PadRight(iPadding)
        If Not frmRconMax.chkPerksHoldBreath.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_quieter".PadRight(iPadding)
        If Not frmRconMax.chkPerksQuieter.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_longersprint".PadRight(iPadding)
        If Not frmRconMax.chkPerksLongerSprint.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_detectexplosive".PadRight(iPadding)
        If Not frmRconMax.chkPerksDetectExplosive.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_explosivedamage".PadRight(iPadding)
        If Not frmRconMax.chkPerksExplosiveDamage.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_pistoldeath".PadRight(iPadding)
        If Not frmRconMax.chkPerksPistolDeath.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_grenadepulldeath".PadRight(iPadding)
        If Not frmRconMax.chkPerksGrenadePullDeath.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_bulletdamage".PadRight(iPadding)
        If Not frmRconMax.chkPerksBulletDamage.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        ' At 38 characters this name ties for the longest in the file with the secondary
        ' attachment names. The 45-character pad still leaves 7 spaces before the value.
        sDvarString = "perk_allow_specialty_bulletpenetration".PadRight(iPadding)
        If Not frmRconMax.chkPerksBulletPenetration.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_bulletaccuracy".PadRight(iPadding)
        If Not frmRconMax.chkPerksBulletAccuracy.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_rof".PadRight(iPadding)
        If Not frmRconMax.chkPerksRof.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_fastreload".PadRight(iPadding)
        If Not frmRconMax.chkPerksFastReload.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_extraammo".PadRight(iPadding)
        If Not frmRconMax.chkPerksExtraAmmo.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_armorvest".PadRight(iPadding)
        If Not frmRconMax.chkPerksArmorVest.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_fraggrenade".PadRight(iPadding)
        If Not frmRconMax.chkPerksFragGrenade.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_specialty_specialgrenade".PadRight(iPadding)
        If Not frmRconMax.chkPerksSpecialGrenade.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        ' The last three perk names have no specialty_ part and end in _mp. They are written
        ' exactly as given in these strings, so they cannot be built from the pattern of the
        ' earlier names.
        sDvarString = "perk_allow_c4_mp".PadRight(iPadding)
        If Not frmRconMax.chkPerksC4.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_claymore_mp".PadRight(iPadding)
        If Not frmRconMax.chkPerksClaymore.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "perk_allow_rpg_mp".PadRight(iPadding)
        If Not frmRconMax.chkPerksRpg.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        ' Each loadout block writes eleven lines in a fixed order: primary, primary attachment,
        ' secondary, secondary attachment, three perk slots, then grenade, camo, frags and
        ' special. The first seven values come from combo box text through lookup functions. The
        ' last four are fixed strings that no form control affects.
        sNewStr = sNewStr & "//Loadout Assault Class" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sDvarString = "class_assault_primary".PadRight(iPadding)
        ' Primary weapon and attachment values depend on the class name passed in as well as the
        ' combo text. The class string must match the class being written, or the lookup runs for
        ' another class.
        sDvarVal = Weapon_Code_Prim("assault", frmRconMax.cmbLoAssaultPrim.Text)
        ' The lookup result is appended as it is, without quotes or trimming. If it returns an
        ' empty string, the line ends with the padding spaces and no value.
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_primary_attachment".PadRight(iPadding)
        ' The attachment lookup receives the same class name as the weapon lookup above, plus the
        ' attachment combo text, but not the chosen weapon. This builder therefore does not check
        ' whether the attachment suits the selected primary.
        sDvarVal = Weapon_Code_Prim_Attach("assault", frmRconMax.cmbLoAssaultPrimAttach.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_assault_secondary".PadRight(iPadding)
        ' Secondary weapon and attachment values take only the combo text, so every class uses the
        ' same lookup for them.
        sDvarVal = Weapon_Code_Sec(frmRconMax.cmbLoAssaultSec.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_secondary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec_Attach(frmRconMax.cmbLoAssaultSecAttch.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_assault_perk1".PadRight(iPadding)
        ' The slot name "perk1", "perk2" or "perk3" is passed with the combo text, so the same
        ' perk text can give different values in different slots. Keep the slot name matched to
        ' the setting name on the line above.
        sDvarVal = Perk_Code("perk1", frmRconMax.cmbLoAssaultPerk1.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_perk2".PadRight(iPadding)
        sDvarVal = Perk_Code("perk2", frmRconMax.cmbLoAssaultPerk2.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_perk3".PadRight(iPadding)
        sDvarVal = Perk_Code("perk3", frmRconMax.cmbLoAssaultPerk3.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        ' The grenade, camo, frags and special lines are the same fixed text in all five blocks
        ' apart from the class part of the setting name. The form's choices have no effect on
        ' them.
        sDvarString = "class_assault_grenade".PadRight(iPadding)
        ' Fixed loadout values carry their own "//" note in the same string, so the written line
        ' holds the value, five spaces, then the note. Changing the value means editing it inside
        ' this string.
        sDvarVal = "concussion_grenade     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_camo".PadRight(iPadding)
        sDvarVal = "camo_none     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_frags".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_assault_special".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Loadout SpecOps Class" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The specops block repeats the assault block. When a block is added or copied, four
        ' things must change together: the heading, the class part of every setting name, the
        ' class argument of both primary lookups, and the combo boxes read for all seven values.
        sDvarString = "class_specops_primary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim("specops", frmRconMax.cmbLoSpecOpsPrim.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_primary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim_Attach("specops", frmRconMax.cmbLoSpecOpsPrimAttach.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_specops_secondary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec(frmRconMax.cmbLoSpecOpsSec.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_secondary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec_Attach(frmRconMax.cmbLoSpecOpsSecAttch.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_specops_perk1".PadRight(iPadding)
        sDvarVal = Perk_Code("perk1", frmRconMax.cmbLoSpecOpsPerk1.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_perk2".PadRight(iPadding)
        sDvarVal = Perk_Code("perk2", frmRconMax.cmbLoSpecOpsPerk2.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_perk3".PadRight(iPadding)
        sDvarVal = Perk_Code("perk3", frmRconMax.cmbLoSpecOpsPerk3.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_specops_grenade".PadRight(iPadding)
        sDvarVal = "concussion_grenade     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_camo".PadRight(iPadding)
        sDvarVal = "camo_none     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_frags".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_specops_special".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Loadout Demolitions Class" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sDvarString = "class_demolitions_primary".PadRight(iPadding)
        ' The class argument is the lower-case class name without spaces. It is the same text that
        ' forms the middle of the setting names, such as class_demolitions_primary.
        sDvarVal = Weapon_Code_Prim("demolitions", frmRconMax.cmbLoDemolitionsPrim.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_primary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim_Attach("demolitions", frmRconMax.cmbLoDemolitionsPrimAttach.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_demolitions_secondary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec(frmRconMax.cmbLoDemolitionsSec.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_secondary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec_Attach(frmRconMax.cmbLoDemolitionsSecAttch.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_demolitions_perk1".PadRight(iPadding)
        sDvarVal = Perk_Code("perk1", frmRconMax.cmbLoDemolitionsPerk1.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_perk2".PadRight(iPadding)
        sDvarVal = Perk_Code("perk2", frmRconMax.cmbLoDemolitionsPerk2.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_perk3".PadRight(iPadding)
        sDvarVal = Perk_Code("perk3", frmRconMax.cmbLoDemolitionsPerk3.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_demolitions_grenade".PadRight(iPadding)
        sDvarVal = "concussion_grenade     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_camo".PadRight(iPadding)
        sDvarVal = "camo_none     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_frags".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_special".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Loadout Heavy Gunner Class" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The heading names this class in two words, but the setting names and the lookup argument
        ' use the single word heavygunner. The heading is only a comment line in the file; the
        ' argument is what the lookup receives.
        sDvarString = "class_heavygunner_primary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim("heavygunner", frmRconMax.cmbLoHeavyGunnerPrim.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_primary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim_Attach("heavygunner", frmRconMax.cmbLoHeavyGunnerPrimAttach.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_heavygunner_secondary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec(frmRconMax.cmbLoHeavyGunnerSec.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_secondary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec_Attach(frmRconMax.cmbLoHeavyGunnerSecAttch.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_heavygunner_perk1".PadRight(iPadding)
        sDvarVal = Perk_Code("perk1", frmRconMax.cmbLoHeavyGunnerPerk1.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_perk2".PadRight(iPadding)
        sDvarVal = Perk_Code("perk2", frmRconMax.cmbLoHeavyGunnerPerk2.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_perk3".PadRight(iPadding)
        sDvarVal = Perk_Code("perk3", frmRconMax.cmbLoHeavyGunnerPerk3.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_heavygunner_grenade".PadRight(iPadding)
        sDvarVal = "concussion_grenade     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_camo".PadRight(iPadding)
        sDvarVal = "camo_none     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_frags".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_special".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Loadout Sniper Class" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The sniper block is the last loadout block. After it come only the move speed lines and
        ' the hand-off call.
        sDvarString = "class_sniper_primary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim("sniper", frmRconMax.cmbLoSniperPrim.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_primary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Prim_Attach("sniper", frmRconMax.cmbLoSniperPrimAttach.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_sniper_secondary".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec(frmRconMax.cmbLoSniperSec.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_secondary_attachment".PadRight(iPadding)
        sDvarVal = Weapon_Code_Sec_Attach(frmRconMax.cmbLoSniperSecAttch.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_sniper_perk1".PadRight(iPadding)
        sDvarVal = Perk_Code("perk1", frmRconMax.cmbLoSniperPerk1.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_perk2".PadRight(iPadding)
        sDvarVal = Perk_Code("perk2", frmRconMax.cmbLoSniperPerk2.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_perk3".PadRight(iPadding)
        sDvarVal = Perk_Code("perk3", frmRconMax.cmbLoSniperPerk3.Text)
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        sDvarString = "class_sniper_grenade".PadRight(iPadding)
        sDvarVal = "concussion_grenade     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_camo".PadRight(iPadding)
        sDvarVal = "camo_none     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_frags".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_special".PadRight(iPadding)
        sDvarVal = "1     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        ' The move speed section follows the last loadout block and uses the same three-line
        ' heading. It is the only section in this file that reads no form input at all.
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Class Move Speeds" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sDvarString = "class_assault_movespeed".PadRight(iPadding)
        ' Move speeds are fixed text, not form values. The value and its note share one string, as
        ' in the loadout lines above. The heavy gunner line uses four spaces instead of five so
        ' its note lines up with the others.
        sDvarVal = "0.95     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        ' Because the move speeds are fixed strings, no number formatting is applied. For example,
        ' 0.95 is written with a point on every machine, whatever the local decimal separator is.
        sDvarString = "class_specops_movespeed".PadRight(iPadding)
        sDvarVal = "1.00     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_heavygunner_movespeed".PadRight(iPadding)
        sDvarVal = "0.875    //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_demolitions_movespeed".PadRight(iPadding)
        sDvarVal = "1.00     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf
        sDvarString = "class_sniper_movespeed".PadRight(iPadding)
        sDvarVal = "1.00     //THIS CAN NOT BE CHANGED IN RCONMAX(MW) AT THIS TIME"
        sNewStr = sNewStr & sConst & sDvarString & sDvarVal & ControlChars.CrLf

        ' The name "playercontrol.cfg" must match the exec line written at the end of
        ' Create_Config_Server.
        Create_Config_Files(sNewStr, "playercontrol.cfg")

    End Sub

    ''' <summary>
    ''' Builds the main server file: security, logging, network, server info, anti-cheat, voting,
    ''' gameplay, game type settings and map rotation. It ends with exec lines for the two other
    ''' files. Values are quoted, and fixed values carry a note saying the form cannot change them.
    ''' </summary>
    Public Sub Create_Config_Server()

        ' The server file is built the same way as the other two, in one string and in statement
        ' order. Unlike them, it adds empty lines and one-line subheadings inside each framed
        ' section, and it quotes every value.
        Dim sNewStr As String = ""
        Dim defClassLimit As String = "64"
        ' Names are padded to 30 characters. A name of 30 or more characters would get no padding
        ' and would run into the opening quote of its value. The longest name here is 29
        ' characters, so any new name must stay under 30.
        Dim iPadding As Integer = 30
        Dim sConst As String = "set "
        Dim sDvarString As String = ""
        Dim sDvarVal As String = ""
        ' The quote character goes on both sides of every value in this builder, including empty
        ' and numeric ones. Example: an empty general password box gives the prefix, g_password
        ' followed by 20 spaces, then two quote characters with nothing between them. The setting
        ' therefore always appears in the file, even with no text.
        Dim sQuote As String = """"
        ' The divider here is padded to 40 characters: "//" plus 38 asterisks.
        Dim sFiller As String = "//".PadRight(40, "*"c) & ControlChars.CrLf
        ' The note holder is appended after the closing quote on every line. Each setting assigns
        ' it again, either to an empty string or to a note, so a note never carries onto the next
        ' line. Notes start with spaces to stand apart from the quote; most use two, and the
        ' multibomb note uses one.
        Dim sComment As String = ""

        ' The header has the same three comment lines as the other files, followed by one empty
        ' line before the first framed section.
        sNewStr = sNewStr & "//RconMax(MW) Server Config File" & ControlChars.CrLf
        sNewStr = sNewStr & "//Created using RconMax(MW) version " & sAppVer & ControlChars.CrLf
        sNewStr = sNewStr & "//Created on " & Format(Now, "dddd dd MMMM yyyy") & ControlChars.CrLf
        sNewStr = sNewStr & ControlChars.CrLf
        ' Major sections are framed by dividers and then split into smaller groups. Each group
        ' opens with an empty line and a one-line heading such as Passwords. These headings are
        ' comment lines only and set nothing.
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Server Security" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Passwords" & ControlChars.CrLf
        ' The remote password comes from txtConnectRconPassword, not from either of the server
        ' password boxes, so changing the passwords below leaves this line unchanged.
        sDvarString = "rcon_password".PadRight(iPadding)
        sDvarVal = frmRconMax.txtConnectRconPassword.Text
        ' Clearing the note here, though it already starts empty, keeps every setting in this
        ' builder in the same four-statement shape. A line with no note ends directly after its
        ' closing quote.
        sComment = ""
        ' Every value in the server file is wrapped in double quotes with no escaping. Text from
        ' the form that contains a double quote would end the value early, and the rest of the
        ' line would be read as something else. Passwords, host name and the other free text boxes
        ' must not contain a double quote.
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_privatePassword".PadRight(iPadding)
        ' The private and general passwords read two separate boxes. Either may be empty. An empty
        ' box still writes its line, with an empty quoted value, rather than leaving the setting
        ' out.
        sDvarVal = frmRconMax.txtServerPrivateClientPassword.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_password".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerPassword.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        ' Logging values are fixed and not taken from the form. The note after each value lists
        ' its allowed settings in the output file.
        sNewStr = sNewStr & "//Log Settings" & ControlChars.CrLf
        sDvarString = "g_logsync".PadRight(iPadding)
        sDvarVal = "2"
        sComment = "  //0=Disabled, 1=Buffered, 2=Continuous, 3=Append"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "logfile".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //0=Disabled, 1= Enabled"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_log".PadRight(iPadding)
        ' The log name is the only fixed text value in this group; the others are single digits.
        ' Changing the name means editing this string, since the note after it only describes the
        ' setting.
        sDvarVal = "games_mp.log"
        sComment = "  //The name of the game log file"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_log_damage".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //0=Disabled, 1=Enabled"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Network Options" & ControlChars.CrLf
        ' The server address and port come from the same boxes used for the remote connection, so
        ' the file always matches the connection settings in use.
        sDvarString = "net_ip".PadRight(iPadding)
        ' The address and port are copied exactly as typed, with no trimming or format check. A
        ' space typed after the port, for example, is written inside the quotes along with it.
        sDvarVal = frmRconMax.txtConnectServerIP.Text
        sComment = "  //Your server IP address"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "net_port".PadRight(iPadding)
        sDvarVal = frmRconMax.txtConnectServerPort.Text
        sComment = "  //Your server port address"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "com_hunkMegs".PadRight(iPadding)
        ' This fixed value has no note, unlike the other fixed values in this file, so nothing in
        ' the output marks it as one the form cannot set.
        sDvarVal = "512"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The protocol switch and the dedicated mode are fixed, and no form control is read for
        ' either. Their notes list the meaning of each value, so the file shows the other choices
        ' even though this builder always writes the same ones.
        sDvarString = "net_noipx".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  // Allow ONLY tcp/ip protocol, player/server communications"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "dedicated".PadRight(iPadding)
        sDvarVal = "2"
        sComment = "  // 0=Listen, 1=LAN, 2=Internet"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        ' Master server entries are fixed text written the same on every run.
        sNewStr = sNewStr & "//Master Servers" & ControlChars.CrLf
        ' Only the entries numbered 4 to 7 are written. The first gives a port after a colon and
        ' the others give a host name alone. All four are fixed strings with no note.
        sDvarString = "sv_master4".PadRight(iPadding)
        sDvarVal = "master.gamespy.com:28960"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_master5".PadRight(iPadding)
        sDvarVal = "master0.gamespy.com"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_master6".PadRight(iPadding)
        sDvarVal = "master1.gamespy.com"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_master7".PadRight(iPadding)
        sDvarVal = "clanservers.net"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_gamespy".PadRight(iPadding)
        sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        ' In this builder an empty line comes before each framed section. In the weapon and player
        ' files, a divider follows the previous line directly.
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Server Info" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The host name is copied exactly as typed. No trim is applied, so leading and trailing
        ' spaces end up inside the quotes.
        sDvarString = "sv_hostname".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerHostName.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The information settings with a leading underscore are free text from the form. They are
        ' quoted like the rest, so the same no-double-quote rule applies.
        sDvarString = "_Admin".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerAdmin.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "_Website".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerWebsite.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "_Location".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerLocation.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' Settings the form cannot edit are still written, with an empty value or a fixed one and
        ' a note. The file therefore always lists the same settings whatever the form holds.
        sDvarString = "_Irc".PadRight(iPadding)
        sDvarVal = ""
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "_Mod".PadRight(iPadding)
        sDvarVal = ""
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "_ModVer".PadRight(iPadding)
        sDvarVal = ""
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "_ModUpdate".PadRight(iPadding)
        sDvarVal = ""
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' Unlike the four entries before it, this one reads a form box, so the group mixes form
        ' values with fixed empty ones.
        sDvarString = "_Maps".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerMaps.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        ' The Other Server Dvars section groups reserved slots, downloads, packet rate, frame
        ' rate, ping and flood limits, anti-cheat, temporary bans and voting under one frame, each
        ' group with its own subheading.
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Other Server Dvars" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Reserved Slots" & ControlChars.CrLf
        ' The reserved slot count is raw box text. It is written independently of the private
        ' password above; the code does not relate the two values.
        sDvarString = "sv_privateClients".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerPrivateClients.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_antilag".PadRight(iPadding)
        ' In the server file, switches are written as quoted "1" or "0", unlike the unquoted
        ' values in the weapon and player files.
        If Not frmRconMax.chkServerAntilag.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_compassShowEnemies".PadRight(iPadding)
        ' The compass switch uses the same checked-means-1 rule as antilag. It sits under the
        ' Reserved Slots heading, because no other heading is written before the download group.
        If Not frmRconMax.chkServerCompassShowenEmies.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Client Downloads" & ControlChars.CrLf
        ' The four download settings are fixed and carry the same note. The base address is
        ' written as an empty pair of quotes, so the setting is present in the file but holds no
        ' value.
        sDvarString = "sv_allowdownload".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_wwwDownload".PadRight(iPadding)
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_wwwBaseURL".PadRight(iPadding)
        sDvarVal = ""
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_wwwDlDisconnected".PadRight(iPadding)
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Server Packet Rate" & ControlChars.CrLf
        ' The packet rate is raw box text, written with no unit, range check or fallback.
        sDvarString = "sv_maxRate".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerMaxRate.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//FPS" & ControlChars.CrLf
        ' The frame rate setting is fixed at 20, and its note marks it as not settable from the
        ' form.
        sDvarString = "sv_fps".PadRight(iPadding)
        sDvarVal = "20"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Limit Laggers and reconnect spammers" & ControlChars.CrLf
        ' Both ping limits come straight from their boxes. The code does not compare them, so the
        ' file holds whatever pair was typed, including a minimum above the maximum.
        sDvarString = "sv_minPing".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerMinPing.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_maxPing".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerMaxPing.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' Flood protection is a checkbox written as quoted 0 or 1. The reconnect limit after it is
        ' raw box text, and the two are written independently.
        sDvarString = "sv_floodProtect".PadRight(iPadding)
        If Not frmRconMax.chkServerFloodProtect.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_reconnectlimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerReconnectLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Anti Cheat" & ControlChars.CrLf
        ' This group mixes four checkboxes with three fixed values: cheats off, an empty ban list
        ' and script spam protection on. The lines follow statement order, so the pure switch from
        ' the form sits between two fixed lines.
        sDvarString = "sv_punkbuster".PadRight(iPadding)
        If Not frmRconMax.chkServerPunkBuster.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_allowAnonymous".PadRight(iPadding)
        If Not frmRconMax.chkServerAllowAnonymous.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_disableClientConsole".PadRight(iPadding)
        If Not frmRconMax.chkServerDissableClientConsole.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_cheats".PadRight(iPadding)
        ' Cheats are fixed off with the standard note. None of the checkboxes in this group
        ' changes this line.
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_pure".PadRight(iPadding)
        If Not frmRconMax.chkServerPure.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_banIPs".PadRight(iPadding)
        sDvarVal = ""
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_no_script_spam".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Temp ban duration" & ControlChars.CrLf
        ' The temporary ban duration is raw box text with no unit added. Whatever the box holds is
        ' the value.
        sDvarString = "sv_kickBanTime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtServerTempBanDuration.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Voting" & ControlChars.CrLf
        ' Only the master vote switch reads the form. The nine vote type settings after it are
        ' always written as 1 with the note, even when the master switch is written as 0.
        sDvarString = "g_allowvote".PadRight(iPadding)
        If Not frmRconMax.chkServerVotingAllow.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteMap".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteMapRestart".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteMapRotate".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteTypeMap".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteDrawFriend".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteFriendlyFire".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteKillCam".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteKick".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "g_allowVoteTempBanUser".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        ' The gameplay section runs through the general, hardpoint, team, player and voice groups.
        ' Game type limits are kept in their own section after it.
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Gameplay Settings" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//General" & ControlChars.CrLf
        ' The kill cam and headshot switches read checkboxes. The three point-loss settings that
        ' follow are fixed.
        sDvarString = "scr_game_allowkillcam".PadRight(iPadding)
        If Not frmRconMax.chkServerKillCam.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_game_onlyheadshots".PadRight(iPadding)
        If Not frmRconMax.chkServerHeadShotsOnly.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' All three point-loss values are fixed at 0 and carry the same note. The team kill loss
        ' uses the scr_team_ prefix, while the other two use scr_game_.
        sDvarString = "scr_game_deathpointloss".PadRight(iPadding)
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_game_suicidepointloss".PadRight(iPadding)
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_team_teamkillpointloss".PadRight(iPadding)
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_game_spectatetype".PadRight(iPadding)
        ' Three radio buttons map to 0, 1 or 2. If neither Off nor Team is checked, 2 (Free) is
        ' written, so Free is also the value when no button is selected.
        If frmRconMax.rbServerSpectateOff.Checked Then sDvarVal = "0" _
        Else If frmRconMax.rbServerSpectateTeam.Checked Then sDvarVal = "1" Else sDvarVal = "2"
        sComment = "  //0=Disabled, 1=Team Only, 2=Free"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The forced UAV switch reads its own checkbox. It is not tied to the hardpoint UAV switch
        ' in the next group.
        sDvarString = "scr_game_forceuav".PadRight(iPadding)
        If Not frmRconMax.chkServerForceUav.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Hardpoints" & ControlChars.CrLf
        ' The hardpoint master switch and the three hardpoint allow switches each read their own
        ' checkbox. The three allow lines are written from their boxes even when the master switch
        ' is written as 0.
        sDvarString = "scr_game_hardpoints".PadRight(iPadding)
        If Not frmRconMax.chkServerHardPoints.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_hardpoint_allowartillery".PadRight(iPadding)
        If Not frmRconMax.chkServerAllowArtillery.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_hardpoint_allowuav".PadRight(iPadding)
        If Not frmRconMax.chkServerAllowUav.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_hardpoint_allowhelicopter".PadRight(iPadding)
        If Not frmRconMax.chkServerAllowHelicopter.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Teams" & ControlChars.CrLf
        sDvarString = "scr_team_fftype".PadRight(iPadding)
        ' Four friendly fire settings map to 0 to 3. Any state other than Off, Normal or
        ' Reflective writes 3 (Shared), including when no button is checked.
        If frmRconMax.rbServerFriendlyFireOff.Checked Then sDvarVal = "0" _
        Else If frmRconMax.rbServerFriendlyNormal.Checked Then sDvarVal = "1" _
        Else If frmRconMax.rbServerFriendlyFireReflective.Checked Then sDvarVal = "2" Else sDvarVal = "3"
        sComment = "  //0= Disabled, 1=Enabled, 2=Reflect, 3=Shared"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The team kill spawn delay and kick threshold are fixed at 20 and 3, each with the
        ' standard note.
        sDvarString = "scr_team_teamkillspawndelay".PadRight(iPadding)
        sDvarVal = "20"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_team_kickteamkillers".PadRight(iPadding)
        sDvarVal = "3"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Player" & ControlChars.CrLf
        ' Five player settings are fixed: maximum health 100, suicide spawn delay 0, health
        ' regeneration 5, forced respawn 1 and sprint time 5. Each carries the note, and none
        ' reads the form.
        sDvarString = "scr_player_maxhealth".PadRight(iPadding)
        sDvarVal = "100"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_player_suicidespawndelay".PadRight(iPadding)
        sDvarVal = "0"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_player_healthregentime".PadRight(iPadding)
        sDvarVal = "5"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_player_forcerespawn".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_player_sprinttime".PadRight(iPadding)
        sDvarVal = "5"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' Hardcore and old school each read their own checkbox. The code does not compare them, so
        ' both can be written as 1 in the same file.
        sDvarString = "scr_hardcore".PadRight(iPadding)
        If Not frmRconMax.chkServerHardcore.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_oldschool_mw".PadRight(iPadding)
        If Not frmRconMax.chkServerOldSchool.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The two HUD settings are fixed at 1 with the standard note.
        sDvarString = "ui_hud_obituaries".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "ui_hud_showobjicons".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Voice" & ControlChars.CrLf
        ' The voice switch reads a checkbox, and the quality line after it takes combo text. The
        ' quality line is written even when voice is written as 0.
        sDvarString = "sv_voice".PadRight(iPadding)
        If Not frmRconMax.chkServerVoice.Checked Then sDvarVal = "0" Else sDvarVal = "1"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "sv_voiceQuality".PadRight(iPadding)
        ' The voice quality value is the combo box text as displayed, so the list items must be
        ' values the server accepts.
        sDvarVal = frmRconMax.cbServerVoiceQuallity.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        ' The game type section has one group per mode, in the order deathmatch, domination, team
        ' deathmatch, sabotage, KOTH, and search and destroy. Each setting name carries the mode
        ' code listed in the map rotation notes.
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Game Type Settings" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Deathmatch" & ControlChars.CrLf
        ' Every game type value below is raw box text unless its statement says otherwise. An
        ' empty box writes an empty quoted value; unlike the class limits in the player file, no
        ' fallback is applied.
        sDvarString = "scr_dm_scorelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeDmScoreLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_dm_timelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeDmTimeLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_dm_playerrespawndelay".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeDmSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Domination" & ControlChars.CrLf
        sDvarString = "scr_dom_scorelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeDomScoreLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_dom_timelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeDomTimeLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_dom_playerrespawndelay".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeDomSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Teamdeath Match" & ControlChars.CrLf
        ' The heading calls this mode team deathmatch, but the setting names use the war prefix.
        ' This is the same code that the map rotation notes list for the mode.
        sDvarString = "scr_war_scorelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeWarScoreLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_war_timelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeWarTimeLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_war_playerrespawndelay".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeWarSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Sabotoge" & ControlChars.CrLf
        ' The sabotage group writes eight lines, as many as the KOTH group. All eight read text
        ' boxes, and none is fixed.
        sDvarString = "scr_sab_scorelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabScoreLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sab_timelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabTimeLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sab_roundswitch".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabRoundSwitch.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sab_bombtimer".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabBombTimer.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sab_planttime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabPlantTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sab_defusetime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabDefuseTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The hot potato value is raw box text like the timers around it. No checkbox mapping is
        ' applied, so a word typed in the box is written unchanged.
        sDvarString = "scr_sab_hotpotato".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabHotPotato.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sab_playerrespawndelay".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSabSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//King Of The Hill (HQ)" & ControlChars.CrLf
        ' This group mixes names with the scr_koth_ prefix and names with only koth_. Each name is
        ' written as given, so a new KOTH setting needs its full name spelled out rather than
        ' built from a shared prefix.
        sDvarString = "scr_koth_scorelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeKothScoreLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_koth_timelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeKothTimeLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_spawntime".PadRight(iPadding)
        ' The KOTH spawn time is filled from the spawn delay box.
        sDvarVal = frmRconMax.txtGameModeKothSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_autodestroytime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeKothAutoDestroyTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_kothmode".PadRight(iPadding)
        ' Any mode text other than exactly "Classic" writes 1. That includes an empty or
        ' differently cased selection. The integer is converted to the string "0" or "1" on
        ' assignment.
        If frmRconMax.cbGameTypeKothKothMode.Text = "Classic" Then sDvarVal = 0 Else sDvarVal = 1
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_capturetime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeKothCaptureTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_destroytime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeKothDestroyTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_delayPlayer".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeKothDelayPlayer.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "koth_spawnDelay".PadRight(iPadding)
        ' This line reads the same spawn delay box as the spawn time line above, so the two
        ' settings always carry identical text in the file.
        sDvarVal = frmRconMax.txtGameModeKothSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Search And Destroy" & ControlChars.CrLf
        ' The search and destroy group writes nine lines and ends with the multibomb switch. That
        ' switch is the only value in any game type group that comes from a checkbox.
        sDvarString = "scr_sd_scorelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdScoreLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_timelimit".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdTimeLimit.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_roundswitch".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdRoundSwitch.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The lives count is raw text. Its note labels the setting but does not change with the
        ' number typed.
        sDvarString = "scr_sd_numlives".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdNumberLives.Text
        sComment = "  // Elimination"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_bombtimer".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdBombTimer.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_planttime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdPlantTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_defusetime".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdDefuseTime.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_playerrespawndelay".PadRight(iPadding)
        sDvarVal = frmRconMax.txtGameModeSdSpawnDelay.Text
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_sd_multibomb".PadRight(iPadding)
        ' The integer 0 or 1 is converted to text on assignment, so the written value is the same
        ' as the quoted "0"/"1" used elsewhere.
        If Not frmRconMax.chkGameModeSdMultiBomb.Checked Then sDvarVal = 0 Else sDvarVal = 1
        sComment = " //Every player on the attacking team has a bomb"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        ' The Gameplay Dvars section holds only the friend icon and team balance lines. It sits
        ' after the game type groups rather than with the other gameplay settings.
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Gameplay Dvars" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & "//Team icons" & ControlChars.CrLf
        ' The friend icon setting is fixed at 1 with the standard note. The team balance line next
        ' to it reads a checkbox.
        sDvarString = "scr_drawfriend".PadRight(iPadding)
        sDvarVal = "1"
        sComment = "  //Can not be set by RconMax(MW) at this time"
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        sDvarString = "scr_teambalance".PadRight(iPadding)
        ' The integer 0 or 1 is converted to text on assignment, so the written value is "0" or
        ' "1" like the other switches.
        If Not frmRconMax.chkServerTeamBalance.Checked Then sDvarVal = 0 Else sDvarVal = 1
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        ' The map rotation section writes three settings: the first game type, the rotation text
        ' and an empty current rotation. The first two both derive from the same rotation box.
        sNewStr = sNewStr & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Map rotation" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' These comment lines list the game type codes accepted by the first game type test below.
        ' A new code needs an entry here and a test there.
        sNewStr = sNewStr & "//First gametype to load" & ControlChars.CrLf
        sNewStr = sNewStr & "//dm = Death Match / Free For All" & ControlChars.CrLf
        sNewStr = sNewStr & "//dom = Domination" & ControlChars.CrLf
        sNewStr = sNewStr & "//koth = King Of The Hill / Head Quarters" & ControlChars.CrLf
        sNewStr = sNewStr & "//sab = Sabotage" & ControlChars.CrLf
        sNewStr = sNewStr & "//sd = Search And Destroy" & ControlChars.CrLf
        sNewStr = sNewStr & "//war = Team Death Match / War" & ControlChars.CrLf
        ' When the rotation box is empty or holds only spaces, no test below can match, so the
        ' first game type is sd, which agrees with the default rotation written next. The type
        ' must follow gametype and exactly one space. With two spaces the name starts at position
        ' 11, so a rotation that opens with gametype, two spaces and war also writes sd.
        sDvarString = "g_gametype".PadRight(iPadding)
        ' The first game type is read from the rotation text. InStr is 1-based and "gametype " is
        ' 9 characters, so the type name starts at position 10 only when the trimmed rotation
        ' begins with "gametype " and that type. Example: "gametype war map mp_crash" finds "war"
        ' at 10. Any other opening, such as a rotation that starts with "map", matches none of
        ' these tests and falls back to "sd".
        If InStr(frmRconMax.txtMapRotation.Text.Trim, "dm") = 10 Then sDvarVal = "dm" _
            Else If InStr(frmRconMax.txtMapRotation.Text.Trim, "dom") = 10 Then sDvarVal = "dom" _
            Else If InStr(frmRconMax.txtMapRotation.Text.Trim, "koth") = 10 Then sDvarVal = "koth" _
            Else If InStr(frmRconMax.txtMapRotation.Text.Trim, "sab") = 10 Then sDvarVal = "sab" _
            Else If InStr(frmRconMax.txtMapRotation.Text.Trim, "sd") = 10 Then sDvarVal = "sd" _
            Else If InStr(frmRconMax.txtMapRotation.Text.Trim, "war") = 10 Then sDvarVal = "war" _
            Else sDvarVal = "sd"
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The default rotation lists seventeen maps, each preceded by gametype sd, and has no
        ' trailing space, while typed text always gets one. Trim removes only outer whitespace, so
        ' a line break inside the box stays in the value, and the setting then spans more than one
        ' line of the file.
        sDvarString = "sv_mapRotation".PadRight(iPadding)
        ' Empty rotation text, or text of only spaces, writes a fixed default rotation of search
        ' and destroy on every listed map. Otherwise the trimmed text is written with one trailing
        ' space added, inside the quotes.
        If frmRconMax.txtMapRotation.Text.Trim = "" Then sDvarVal = "gametype sd map mp_convoy gametype sd map mp_backlot gametype sd map mp_bloc gametype sd map mp_bog gametype sd map mp_countdown gametype sd map mp_crash gametype sd map mp_crossfire gametype sd map mp_citystreets gametype sd map mp_farm gametype sd map mp_overgrown gametype sd map mp_pipeline gametype sd map mp_shipment gametype sd map mp_showdown gametype sd map mp_strike gametype sd map mp_vacant gametype sd map mp_cargoship gametype sd map mp_crash_snow" Else sDvarVal = frmRconMax.txtMapRotation.Text.Trim & " "
        sComment = ""
        ' The rotation sits inside one pair of quotes. Example: the typed text gametype war map
        ' mp_crash is written as that text, a space and the closing quote, so a value taken from
        ' the box always ends in a space.
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf
        ' The current rotation setting is always written empty.
        sDvarString = "sv_maprotationcurrent".PadRight(iPadding)
        sDvarVal = ""
        sComment = ""
        sNewStr = sNewStr & sConst & sDvarString & sQuote & sDvarVal & sQuote & sComment & ControlChars.CrLf

        sNewStr = sNewStr & ControlChars.CrLf
        ' The exec section is the last in the file and the only one whose lines are commands other
        ' than set.
        sNewStr = sNewStr & sFiller
        sNewStr = sNewStr & "//Exec config files" & ControlChars.CrLf
        sNewStr = sNewStr & sFiller
        ' The server file ends by running the other two files. The names here must match the file
        ' names passed to Create_Config_Files in Create_Config_Players and Create_Config_Weapons.
        ' Otherwise the exec lines point at files this module never writes.
        sNewStr = sNewStr & "wait" & ControlChars.CrLf
        sNewStr = sNewStr & "exec playercontrol.cfg" & ControlChars.CrLf
        ' A wait line comes before each exec line, and the player file is executed before the
        ' weapon file.
        sNewStr = sNewStr & "wait" & ControlChars.CrLf
        sNewStr = sNewStr & "exec weaponcontrol.cfg" & ControlChars.CrLf

        ' Only the server file refers to the other two. Writing it alone still leaves exec lines
        ' for player and weapon files that may not exist yet or may be out of date.
        Create_Config_Files(sNewStr, "server.cfg")

    End Sub

End Module
