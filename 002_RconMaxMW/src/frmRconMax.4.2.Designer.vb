Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.cmbLoSpecOpsPerk1.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsPerk1.TabIndex = 8
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 103)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 13)
        Me.Label69.TabIndex = 7
        Me.Label69.Text = "Attachment:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(9, 76)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(61, 13)
        Me.Label70.TabIndex = 6
        Me.Label70.Text = "Secondary:"
        '
        'cmbLoSpecOpsSecAttch
        '
        Me.cmbLoSpecOpsSecAttch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsSecAttch.FormattingEnabled = True
        Me.cmbLoSpecOpsSecAttch.Location = New System.Drawing.Point(76, 100)
        Me.cmbLoSpecOpsSecAttch.Name = "cmbLoSpecOpsSecAttch"
        Me.cmbLoSpecOpsSecAttch.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsSecAttch.TabIndex = 5
        '
        'cmbLoSpecOpsSec
        '
        Me.cmbLoSpecOpsSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsSec.FormattingEnabled = True
        Me.cmbLoSpecOpsSec.Location = New System.Drawing.Point(76, 73)
        Me.cmbLoSpecOpsSec.Name = "cmbLoSpecOpsSec"
        Me.cmbLoSpecOpsSec.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsSec.TabIndex = 4
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 49)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(64, 13)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "Attachment:"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(26, 22)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(44, 13)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Primary:"
        '
        'cmbLoSpecOpsPrimAttach
        '
        Me.cmbLoSpecOpsPrimAttach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsPrimAttach.FormattingEnabled = True
        Me.cmbLoSpecOpsPrimAttach.Location = New System.Drawing.Point(76, 46)
        Me.cmbLoSpecOpsPrimAttach.Name = "cmbLoSpecOpsPrimAttach"
        Me.cmbLoSpecOpsPrimAttach.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsPrimAttach.TabIndex = 1
        '
        'cmbLoSpecOpsPrim
        '
        Me.cmbLoSpecOpsPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsPrim.FormattingEnabled = True
        Me.cmbLoSpecOpsPrim.Location = New System.Drawing.Point(76, 19)
        Me.cmbLoSpecOpsPrim.Name = "cmbLoSpecOpsPrim"
        Me.cmbLoSpecOpsPrim.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsPrim.TabIndex = 0
        '
        'gbloadoutAssaultClass
        '
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmdLoAssaultSet)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmdLoAssaultGet)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label75)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label76)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label77)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultPerk3)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultPerk2)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultPerk1)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label78)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label79)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultSecAttch)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultSec)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label80)
        Me.gbloadoutAssaultClass.Controls.Add(Me.Label81)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultPrimAttach)
        Me.gbloadoutAssaultClass.Controls.Add(Me.cmbLoAssaultPrim)
        Me.gbloadoutAssaultClass.Location = New System.Drawing.Point(3, 3)
        Me.gbloadoutAssaultClass.Name = "gbloadoutAssaultClass"
        Me.gbloadoutAssaultClass.Size = New System.Drawing.Size(222, 238)
        Me.gbloadoutAssaultClass.TabIndex = 0
        Me.gbloadoutAssaultClass.TabStop = False
        Me.gbloadoutAssaultClass.Text = "Assault Class"
        '
        'cmdLoAssaultSet
        '
        Me.cmdLoAssaultSet.Location = New System.Drawing.Point(113, 208)
        Me.cmdLoAssaultSet.Name = "cmdLoAssaultSet"
        Me.cmdLoAssaultSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoAssaultSet.TabIndex = 31
        Me.cmdLoAssaultSet.Text = "Set"
        Me.cmdLoAssaultSet.UseVisualStyleBackColor = True
        '
        'cmdLoAssaultGet
        '
        Me.cmdLoAssaultGet.Location = New System.Drawing.Point(6, 208)
        Me.cmdLoAssaultGet.Name = "cmdLoAssaultGet"
        Me.cmdLoAssaultGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoAssaultGet.TabIndex = 30
        Me.cmdLoAssaultGet.Text = "Get"
        Me.cmdLoAssaultGet.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(29, 184)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(41, 13)
        Me.Label75.TabIndex = 29
        Me.Label75.Text = "Perk 3:"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(29, 157)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(41, 13)
        Me.Label76.TabIndex = 28
        Me.Label76.Text = "Perk 2:"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(29, 130)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(41, 13)
        Me.Label77.TabIndex = 27
        Me.Label77.Text = "Perk 1:"
        '
        'cmbLoAssaultPerk3
        '
        Me.cmbLoAssaultPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultPerk3.FormattingEnabled = True
        Me.cmbLoAssaultPerk3.Location = New System.Drawing.Point(76, 181)
        Me.cmbLoAssaultPerk3.Name = "cmbLoAssaultPerk3"
        Me.cmbLoAssaultPerk3.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultPerk3.TabIndex = 26
        '
        'cmbLoAssaultPerk2
        '
        Me.cmbLoAssaultPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultPerk2.FormattingEnabled = True
        Me.cmbLoAssaultPerk2.Location = New System.Drawing.Point(76, 154)
        Me.cmbLoAssaultPerk2.Name = "cmbLoAssaultPerk2"
        Me.cmbLoAssaultPerk2.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultPerk2.TabIndex = 25
        '
        'cmbLoAssaultPerk1
        '
        Me.cmbLoAssaultPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultPerk1.FormattingEnabled = True
        Me.cmbLoAssaultPerk1.Location = New System.Drawing.Point(76, 127)
        Me.cmbLoAssaultPerk1.Name = "cmbLoAssaultPerk1"
        Me.cmbLoAssaultPerk1.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultPerk1.TabIndex = 24
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 103)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(64, 13)
        Me.Label78.TabIndex = 23
        Me.Label78.Text = "Attachment:"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(9, 76)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(61, 13)
        Me.Label79.TabIndex = 22
        Me.Label79.Text = "Secondary:"
        '
        'cmbLoAssaultSecAttch
        '
        Me.cmbLoAssaultSecAttch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultSecAttch.FormattingEnabled = True
        Me.cmbLoAssaultSecAttch.Location = New System.Drawing.Point(76, 100)
        Me.cmbLoAssaultSecAttch.Name = "cmbLoAssaultSecAttch"
        Me.cmbLoAssaultSecAttch.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultSecAttch.TabIndex = 21
        '
        'cmbLoAssaultSec
        '
        Me.cmbLoAssaultSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultSec.FormattingEnabled = True
        Me.cmbLoAssaultSec.Location = New System.Drawing.Point(76, 73)
        Me.cmbLoAssaultSec.Name = "cmbLoAssaultSec"
        Me.cmbLoAssaultSec.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultSec.TabIndex = 20
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(6, 49)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(64, 13)
        Me.Label80.TabIndex = 19
        Me.Label80.Text = "Attachment:"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(26, 22)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(44, 13)
        Me.Label81.TabIndex = 18
        Me.Label81.Text = "Primary:"
        '
        'cmbLoAssaultPrimAttach
        '
        Me.cmbLoAssaultPrimAttach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultPrimAttach.FormattingEnabled = True
        Me.cmbLoAssaultPrimAttach.Location = New System.Drawing.Point(76, 46)
        Me.cmbLoAssaultPrimAttach.Name = "cmbLoAssaultPrimAttach"
        Me.cmbLoAssaultPrimAttach.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultPrimAttach.TabIndex = 17
        '
        'cmbLoAssaultPrim
        '
        Me.cmbLoAssaultPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoAssaultPrim.FormattingEnabled = True
        Me.cmbLoAssaultPrim.Location = New System.Drawing.Point(76, 19)
        Me.cmbLoAssaultPrim.Name = "cmbLoAssaultPrim"
        Me.cmbLoAssaultPrim.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoAssaultPrim.TabIndex = 16
        '
        'tpWeapons
        '
        Me.tpWeapons.Controls.Add(Me.cmdWeaponsDeSelectAll)
        Me.tpWeapons.Controls.Add(Me.cmdWeaponsSelectAll)
        Me.tpWeapons.Controls.Add(Me.lblModWareFare)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsAssaultRifles)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsGrenades)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsPistols)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsSniperRifles)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsLMG)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsShotguns)
        Me.tpWeapons.Controls.Add(Me.cmdWeaponsSend)
        Me.tpWeapons.Controls.Add(Me.cmdWeaponsGetAll)
        Me.tpWeapons.Controls.Add(Me.gbWeaponsSMG)
        Me.tpWeapons.Location = New System.Drawing.Point(4, 22)
        Me.tpWeapons.Name = "tpWeapons"
        Me.tpWeapons.Size = New System.Drawing.Size(762, 497)
        Me.tpWeapons.TabIndex = 8
        Me.tpWeapons.Text = "Weapons"
        Me.tpWeapons.UseVisualStyleBackColor = True
        '
        'cmdWeaponsDeSelectAll
        '
        Me.cmdWeaponsDeSelectAll.Location = New System.Drawing.Point(178, 419)
        Me.cmdWeaponsDeSelectAll.Name = "cmdWeaponsDeSelectAll"
        Me.cmdWeaponsDeSelectAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsDeSelectAll.TabIndex = 11
        Me.cmdWeaponsDeSelectAll.Text = "Deselect All"
        Me.cmdWeaponsDeSelectAll.UseVisualStyleBackColor = True
        '
        'cmdWeaponsSelectAll
        '
        Me.cmdWeaponsSelectAll.Location = New System.Drawing.Point(69, 419)
        Me.cmdWeaponsSelectAll.Name = "cmdWeaponsSelectAll"
        Me.cmdWeaponsSelectAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsSelectAll.TabIndex = 10
        Me.cmdWeaponsSelectAll.Text = "Select All"
        Me.cmdWeaponsSelectAll.UseVisualStyleBackColor = True
        '
        'lblModWareFare
        '
        Me.lblModWareFare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModWareFare.Location = New System.Drawing.Point(547, 33)
        Me.lblModWareFare.Name = "lblModWareFare"
        Me.lblModWareFare.Size = New System.Drawing.Size(212, 121)
        Me.lblModWareFare.TabIndex = 9
        Me.lblModWareFare.Text = "This feature requires the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modwarfare mod to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed on your server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information on this mod" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be found on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RconMax(MW) website."
        Me.lblModWareFare.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gbWeaponsAssaultRifles
        '
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkAttachmentsAssaultSilencer)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkAttachmentsAssaultScope)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkAttachmentsAssaultLauncher)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkAttachmentsAssaultRedDot)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkAttachmentsAssaultNone)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.cmdWeaponsGetAssultRifles)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsMP44)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsM14)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsG36C)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsG3)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsM4)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsAK47)
        Me.gbWeaponsAssaultRifles.Controls.Add(Me.chkWeaponsM16)
        Me.gbWeaponsAssaultRifles.Location = New System.Drawing.Point(3, 3)
        Me.gbWeaponsAssaultRifles.Name = "gbWeaponsAssaultRifles"
        Me.gbWeaponsAssaultRifles.Size = New System.Drawing.Size(169, 212)
        Me.gbWeaponsAssaultRifles.TabIndex = 8
        Me.gbWeaponsAssaultRifles.TabStop = False
        Me.gbWeaponsAssaultRifles.Text = "Assault Rifles"
        '
        'chkAttachmentsAssaultSilencer
        '
        Me.chkAttachmentsAssaultSilencer.AutoSize = True
        Me.chkAttachmentsAssaultSilencer.Location = New System.Drawing.Point(93, 111)
        Me.chkAttachmentsAssaultSilencer.Name = "chkAttachmentsAssaultSilencer"
        Me.chkAttachmentsAssaultSilencer.Size = New System.Drawing.Size(64, 17)
        Me.chkAttachmentsAssaultSilencer.TabIndex = 20
        Me.chkAttachmentsAssaultSilencer.Text = "Silencer"
        Me.chkAttachmentsAssaultSilencer.UseVisualStyleBackColor = True
        '
        'chkAttachmentsAssaultScope
        '
        Me.chkAttachmentsAssaultScope.AutoSize = True
        Me.chkAttachmentsAssaultScope.Location = New System.Drawing.Point(93, 88)
        Me.chkAttachmentsAssaultScope.Name = "chkAttachmentsAssaultScope"
        Me.chkAttachmentsAssaultScope.Size = New System.Drawing.Size(57, 17)
        Me.chkAttachmentsAssaultScope.TabIndex = 19
        Me.chkAttachmentsAssaultScope.Text = "Scope"
        Me.chkAttachmentsAssaultScope.UseVisualStyleBackColor = True
        '
        'chkAttachmentsAssaultLauncher
        '
        Me.chkAttachmentsAssaultLauncher.AutoSize = True
        Me.chkAttachmentsAssaultLauncher.Location = New System.Drawing.Point(93, 42)
        Me.chkAttachmentsAssaultLauncher.Name = "chkAttachmentsAssaultLauncher"
        Me.chkAttachmentsAssaultLauncher.Size = New System.Drawing.Size(71, 17)
        Me.chkAttachmentsAssaultLauncher.TabIndex = 18
        Me.chkAttachmentsAssaultLauncher.Text = "Launcher"
        Me.chkAttachmentsAssaultLauncher.UseVisualStyleBackColor = True
        '
        'chkAttachmentsAssaultRedDot
        '
        Me.chkAttachmentsAssaultRedDot.AutoSize = True
        Me.chkAttachmentsAssaultRedDot.Location = New System.Drawing.Point(93, 65)
        Me.chkAttachmentsAssaultRedDot.Name = "chkAttachmentsAssaultRedDot"
        Me.chkAttachmentsAssaultRedDot.Size = New System.Drawing.Size(66, 17)
        Me.chkAttachmentsAssaultRedDot.TabIndex = 17
        Me.chkAttachmentsAssaultRedDot.Text = "Red Dot"
        Me.chkAttachmentsAssaultRedDot.UseVisualStyleBackColor = True
        '
        'chkAttachmentsAssaultNone
        '
        Me.chkAttachmentsAssaultNone.AutoSize = True
        Me.chkAttachmentsAssaultNone.Location = New System.Drawing.Point(93, 19)
        Me.chkAttachmentsAssaultNone.Name = "chkAttachmentsAssaultNone"
        Me.chkAttachmentsAssaultNone.Size = New System.Drawing.Size(52, 17)
        Me.chkAttachmentsAssaultNone.TabIndex = 16
        Me.chkAttachmentsAssaultNone.Text = "None"
        Me.chkAttachmentsAssaultNone.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetAssultRifles
        '
        Me.cmdWeaponsGetAssultRifles.Location = New System.Drawing.Point(6, 183)
        Me.cmdWeaponsGetAssultRifles.Name = "cmdWeaponsGetAssultRifles"
        Me.cmdWeaponsGetAssultRifles.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetAssultRifles.TabIndex = 12
        Me.cmdWeaponsGetAssultRifles.Text = "Get"
        Me.cmdWeaponsGetAssultRifles.UseVisualStyleBackColor = True
        '
        'chkWeaponsMP44
        '
        Me.chkWeaponsMP44.AutoSize = True
        Me.chkWeaponsMP44.Location = New System.Drawing.Point(6, 157)
        Me.chkWeaponsMP44.Name = "chkWeaponsMP44"
        Me.chkWeaponsMP44.Size = New System.Drawing.Size(54, 17)
        Me.chkWeaponsMP44.TabIndex = 11
        Me.chkWeaponsMP44.Text = "MP44"
        Me.chkWeaponsMP44.UseVisualStyleBackColor = True
        '
        'chkWeaponsM14
        '
        Me.chkWeaponsM14.AutoSize = True
        Me.chkWeaponsM14.Location = New System.Drawing.Point(6, 134)
        Me.chkWeaponsM14.Name = "chkWeaponsM14"
        Me.chkWeaponsM14.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsM14.TabIndex = 10
        Me.chkWeaponsM14.Text = "M14"
        Me.chkWeaponsM14.UseVisualStyleBackColor = True
        '
        'chkWeaponsG36C
        '
        Me.chkWeaponsG36C.AutoSize = True
        Me.chkWeaponsG36C.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsG36C.Name = "chkWeaponsG36C"
        Me.chkWeaponsG36C.Size = New System.Drawing.Size(53, 17)
        Me.chkWeaponsG36C.TabIndex = 9
        Me.chkWeaponsG36C.Text = "G36C"
        Me.chkWeaponsG36C.UseVisualStyleBackColor = True
        '
        'chkWeaponsG3
        '
        Me.chkWeaponsG3.AutoSize = True
        Me.chkWeaponsG3.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsG3.Name = "chkWeaponsG3"
        Me.chkWeaponsG3.Size = New System.Drawing.Size(40, 17)
        Me.chkWeaponsG3.TabIndex = 8
        Me.chkWeaponsG3.Text = "G3"
        Me.chkWeaponsG3.UseVisualStyleBackColor = True
        '
        'chkWeaponsM4
        '
        Me.chkWeaponsM4.AutoSize = True
        Me.chkWeaponsM4.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsM4.Name = "chkWeaponsM4"
        Me.chkWeaponsM4.Size = New System.Drawing.Size(41, 17)
        Me.chkWeaponsM4.TabIndex = 7
        Me.chkWeaponsM4.Text = "M4"
        Me.chkWeaponsM4.UseVisualStyleBackColor = True
        '
        'chkWeaponsAK47
        '
        Me.chkWeaponsAK47.AutoSize = True
        Me.chkWeaponsAK47.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsAK47.Name = "chkWeaponsAK47"
        Me.chkWeaponsAK47.Size = New System.Drawing.Size(52, 17)
        Me.chkWeaponsAK47.TabIndex = 6
        Me.chkWeaponsAK47.Text = "AK47"
        Me.chkWeaponsAK47.UseVisualStyleBackColor = True
        '
        'chkWeaponsM16
        '
        Me.chkWeaponsM16.AutoSize = True
        Me.chkWeaponsM16.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsM16.Name = "chkWeaponsM16"
        Me.chkWeaponsM16.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsM16.TabIndex = 5
        Me.chkWeaponsM16.Text = "M16A4"
        Me.chkWeaponsM16.UseVisualStyleBackColor = True
        '
        'gbWeaponsGrenades
        '
        Me.gbWeaponsGrenades.Controls.Add(Me.cmdWeaponsGetGrenades)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsSmoke)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsFlash)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsConcussion)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsFrag)
        Me.gbWeaponsGrenades.Location = New System.Drawing.Point(353, 301)
        Me.gbWeaponsGrenades.Name = "gbWeaponsGrenades"
        Me.gbWeaponsGrenades.Size = New System.Drawing.Size(124, 141)
        Me.gbWeaponsGrenades.TabIndex = 7
        Me.gbWeaponsGrenades.TabStop = False
        Me.gbWeaponsGrenades.Text = "Grenades"
        '
        'cmdWeaponsGetGrenades
        '
        Me.cmdWeaponsGetGrenades.Location = New System.Drawing.Point(15, 112)
        Me.cmdWeaponsGetGrenades.Name = "cmdWeaponsGetGrenades"
        Me.cmdWeaponsGetGrenades.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetGrenades.TabIndex = 5
        Me.cmdWeaponsGetGrenades.Text = "Get"
        Me.cmdWeaponsGetGrenades.UseVisualStyleBackColor = True
        '
        'chkWeaponsSmoke
        '
        Me.chkWeaponsSmoke.AutoSize = True
        Me.chkWeaponsSmoke.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsSmoke.Name = "chkWeaponsSmoke"
        Me.chkWeaponsSmoke.Size = New System.Drawing.Size(59, 17)
        Me.chkWeaponsSmoke.TabIndex = 4
        Me.chkWeaponsSmoke.Text = "Smoke"
        Me.chkWeaponsSmoke.UseVisualStyleBackColor = True
        '
        'chkWeaponsFlash
        '
        Me.chkWeaponsFlash.AutoSize = True
        Me.chkWeaponsFlash.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsFlash.Name = "chkWeaponsFlash"
        Me.chkWeaponsFlash.Size = New System.Drawing.Size(51, 17)
        Me.chkWeaponsFlash.TabIndex = 3
        Me.chkWeaponsFlash.Text = "Flash"
        Me.chkWeaponsFlash.UseVisualStyleBackColor = True
        '
        'chkWeaponsConcussion
        '
        Me.chkWeaponsConcussion.AutoSize = True
        Me.chkWeaponsConcussion.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsConcussion.Name = "chkWeaponsConcussion"
        Me.chkWeaponsConcussion.Size = New System.Drawing.Size(81, 17)
        Me.chkWeaponsConcussion.TabIndex = 2
        Me.chkWeaponsConcussion.Text = "Concussion"
        Me.chkWeaponsConcussion.UseVisualStyleBackColor = True
        '
        'chkWeaponsFrag
        '
        Me.chkWeaponsFrag.AutoSize = True
        Me.chkWeaponsFrag.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsFrag.Name = "chkWeaponsFrag"
        Me.chkWeaponsFrag.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsFrag.TabIndex = 1
        Me.chkWeaponsFrag.Text = "Frag"
        Me.chkWeaponsFrag.UseVisualStyleBackColor = True
        '
        'gbWeaponsPistols
        '
        Me.gbWeaponsPistols.Controls.Add(Me.chkattacmentsPistolSilencer)
        Me.gbWeaponsPistols.Controls.Add(Me.chkattacmentsPistolNone)
        Me.gbWeaponsPistols.Controls.Add(Me.cmdWeaponsGetPistols)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsDesertEagleGold)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsDesertEagle)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsUSP)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsColt45)
        Me.gbWeaponsPistols.Controls.Add(Me.chkWeaponsBeretta)
        Me.gbWeaponsPistols.Location = New System.Drawing.Point(353, 130)
        Me.gbWeaponsPistols.Name = "gbWeaponsPistols"
        Me.gbWeaponsPistols.Size = New System.Drawing.Size(169, 165)
        Me.gbWeaponsPistols.TabIndex = 6
        Me.gbWeaponsPistols.TabStop = False
        Me.gbWeaponsPistols.Text = "Pistols"
        '
        'chkattacmentsPistolSilencer
        '
        Me.chkattacmentsPistolSilencer.AutoSize = True
        Me.chkattacmentsPistolSilencer.Location = New System.Drawing.Point(93, 42)
        Me.chkattacmentsPistolSilencer.Name = "chkattacmentsPistolSilencer"
        Me.chkattacmentsPistolSilencer.Size = New System.Drawing.Size(64, 17)
        Me.chkattacmentsPistolSilencer.TabIndex = 22
        Me.chkattacmentsPistolSilencer.Text = "Silencer"
        Me.chkattacmentsPistolSilencer.UseVisualStyleBackColor = True
        '
        'chkattacmentsPistolNone
        '
        Me.chkattacmentsPistolNone.AutoSize = True
        Me.chkattacmentsPistolNone.Location = New System.Drawing.Point(93, 19)
        Me.chkattacmentsPistolNone.Name = "chkattacmentsPistolNone"
        Me.chkattacmentsPistolNone.Size = New System.Drawing.Size(52, 17)
        Me.chkattacmentsPistolNone.TabIndex = 21
        Me.chkattacmentsPistolNone.Text = "None"
        Me.chkattacmentsPistolNone.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetPistols
        '
        Me.cmdWeaponsGetPistols.Location = New System.Drawing.Point(12, 136)
        Me.cmdWeaponsGetPistols.Name = "cmdWeaponsGetPistols"
        Me.cmdWeaponsGetPistols.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetPistols.TabIndex = 10
        Me.cmdWeaponsGetPistols.Text = "Get"
        Me.cmdWeaponsGetPistols.UseVisualStyleBackColor = True
        '
        'chkWeaponsDesertEagleGold
        '
        Me.chkWeaponsDesertEagleGold.AutoSize = True
        Me.chkWeaponsDesertEagleGold.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsDesertEagleGold.Name = "chkWeaponsDesertEagleGold"
        Me.chkWeaponsDesertEagleGold.Size = New System.Drawing.Size(112, 17)
        Me.chkWeaponsDesertEagleGold.TabIndex = 9
        Me.chkWeaponsDesertEagleGold.Text = "Desert Eagle Gold"
        Me.chkWeaponsDesertEagleGold.UseVisualStyleBackColor = True
        '
        'chkWeaponsDesertEagle
        '
        Me.chkWeaponsDesertEagle.AutoSize = True
        Me.chkWeaponsDesertEagle.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsDesertEagle.Name = "chkWeaponsDesertEagle"
        Me.chkWeaponsDesertEagle.Size = New System.Drawing.Size(87, 17)
        Me.chkWeaponsDesertEagle.TabIndex = 8
        Me.chkWeaponsDesertEagle.Text = "Desert Eagle"
        Me.chkWeaponsDesertEagle.UseVisualStyleBackColor = True
        '
        'chkWeaponsUSP
        '
        Me.chkWeaponsUSP.AutoSize = True
        Me.chkWeaponsUSP.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsUSP.Name = "chkWeaponsUSP"
        Me.chkWeaponsUSP.Size = New System.Drawing.Size(48, 17)
        Me.chkWeaponsUSP.TabIndex = 7
        Me.chkWeaponsUSP.Text = "USP"
        Me.chkWeaponsUSP.UseVisualStyleBackColor = True
        '
        'chkWeaponsColt45
        '
        Me.chkWeaponsColt45.AutoSize = True
        Me.chkWeaponsColt45.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsColt45.Name = "chkWeaponsColt45"
        Me.chkWeaponsColt45.Size = New System.Drawing.Size(59, 17)
        Me.chkWeaponsColt45.TabIndex = 6
        Me.chkWeaponsColt45.Text = "M1911"
        Me.chkWeaponsColt45.UseVisualStyleBackColor = True
        '
        'chkWeaponsBeretta
        '
        Me.chkWeaponsBeretta.AutoSize = True
        Me.chkWeaponsBeretta.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsBeretta.Name = "chkWeaponsBeretta"
        Me.chkWeaponsBeretta.Size = New System.Drawing.Size(41, 17)
        Me.chkWeaponsBeretta.TabIndex = 5
        Me.chkWeaponsBeretta.Text = "M9"
        Me.chkWeaponsBeretta.UseVisualStyleBackColor = True
        '
        'gbWeaponsSniperRifles
        '
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkAttachmentsSniperScope)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkAttachmentsSniperNone)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.cmdWeaponsGetSniperRifles)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsM21)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsRemington700)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsBarrett)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsDragunov)
        Me.gbWeaponsSniperRifles.Controls.Add(Me.chkWeaponsM40A3)
        Me.gbWeaponsSniperRifles.Location = New System.Drawing.Point(3, 221)
        Me.gbWeaponsSniperRifles.Name = "gbWeaponsSniperRifles"
        Me.gbWeaponsSniperRifles.Size = New System.Drawing.Size(169, 166)
        Me.gbWeaponsSniperRifles.TabIndex = 5
        Me.gbWeaponsSniperRifles.TabStop = False
        Me.gbWeaponsSniperRifles.Text = "Sniper Rifles"
        '
        'chkAttachmentsSniperScope
        '
        Me.chkAttachmentsSniperScope.AutoSize = True
        Me.chkAttachmentsSniperScope.Location = New System.Drawing.Point(93, 42)
        Me.chkAttachmentsSniperScope.Name = "chkAttachmentsSniperScope"
        Me.chkAttachmentsSniperScope.Size = New System.Drawing.Size(57, 17)
        Me.chkAttachmentsSniperScope.TabIndex = 21
        Me.chkAttachmentsSniperScope.Text = "Scope"
        Me.chkAttachmentsSniperScope.UseVisualStyleBackColor = True
        '
        'chkAttachmentsSniperNone
        '
        Me.chkAttachmentsSniperNone.AutoSize = True
        Me.chkAttachmentsSniperNone.Location = New System.Drawing.Point(93, 19)
        Me.chkAttachmentsSniperNone.Name = "chkAttachmentsSniperNone"
        Me.chkAttachmentsSniperNone.Size = New System.Drawing.Size(52, 17)
        Me.chkAttachmentsSniperNone.TabIndex = 20
        Me.chkAttachmentsSniperNone.Text = "None"
        Me.chkAttachmentsSniperNone.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetSniperRifles
        '
        Me.cmdWeaponsGetSniperRifles.Location = New System.Drawing.Point(6, 137)
        Me.cmdWeaponsGetSniperRifles.Name = "cmdWeaponsGetSniperRifles"
        Me.cmdWeaponsGetSniperRifles.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetSniperRifles.TabIndex = 10
        Me.cmdWeaponsGetSniperRifles.Text = "Get"
        Me.cmdWeaponsGetSniperRifles.UseVisualStyleBackColor = True
        '
        'chkWeaponsM21
        '
        Me.chkWeaponsM21.AutoSize = True
        Me.chkWeaponsM21.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsM21.Name = "chkWeaponsM21"
        Me.chkWeaponsM21.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsM21.TabIndex = 9
        Me.chkWeaponsM21.Text = "M21"
        Me.chkWeaponsM21.UseVisualStyleBackColor = True
        '
        'chkWeaponsRemington700
        '
        Me.chkWeaponsRemington700.AutoSize = True
        Me.chkWeaponsRemington700.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsRemington700.Name = "chkWeaponsRemington700"
        Me.chkWeaponsRemington700.Size = New System.Drawing.Size(52, 17)
        Me.chkWeaponsRemington700.TabIndex = 8
        Me.chkWeaponsRemington700.Text = "R700"
        Me.chkWeaponsRemington700.UseVisualStyleBackColor = True
        '
        'chkWeaponsBarrett
        '
        Me.chkWeaponsBarrett.AutoSize = True
        Me.chkWeaponsBarrett.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsBarrett.Name = "chkWeaponsBarrett"
        Me.chkWeaponsBarrett.Size = New System.Drawing.Size(57, 17)
        Me.chkWeaponsBarrett.TabIndex = 7
        Me.chkWeaponsBarrett.Text = "Barrett"
        Me.chkWeaponsBarrett.UseVisualStyleBackColor = True
        '
        'chkWeaponsDragunov
        '
        Me.chkWeaponsDragunov.AutoSize = True
        Me.chkWeaponsDragunov.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsDragunov.Name = "chkWeaponsDragunov"
        Me.chkWeaponsDragunov.Size = New System.Drawing.Size(73, 17)
        Me.chkWeaponsDragunov.TabIndex = 5
        Me.chkWeaponsDragunov.Text = "Dragunov"
        Me.chkWeaponsDragunov.UseVisualStyleBackColor = True
        '
        'chkWeaponsM40A3
        '
        Me.chkWeaponsM40A3.AutoSize = True
        Me.chkWeaponsM40A3.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsM40A3.Name = "chkWeaponsM40A3"
        Me.chkWeaponsM40A3.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsM40A3.TabIndex = 6
        Me.chkWeaponsM40A3.Text = "M40A3"
        Me.chkWeaponsM40A3.UseVisualStyleBackColor = True
        '
        'gbWeaponsLMG
        '
        Me.gbWeaponsLMG.Controls.Add(Me.chkAttachmentsLMGScope)
        Me.gbWeaponsLMG.Controls.Add(Me.chkAttachmentsLMGGrip)
        Me.gbWeaponsLMG.Controls.Add(Me.chkAttachmentsLMGRedDot)
        Me.gbWeaponsLMG.Controls.Add(Me.chkAttachmentsLMGNone)
        Me.gbWeaponsLMG.Controls.Add(Me.cmdWeaponsGetLMG)
        Me.gbWeaponsLMG.Controls.Add(Me.chkWeaponsM60E4)
        Me.gbWeaponsLMG.Controls.Add(Me.chkWeaponsRPD)
        Me.gbWeaponsLMG.Controls.Add(Me.chkWeaponsSAW)
        Me.gbWeaponsLMG.Location = New System.Drawing.Point(178, 174)
        Me.gbWeaponsLMG.Name = "gbWeaponsLMG"
        Me.gbWeaponsLMG.Size = New System.Drawing.Size(169, 141)
        Me.gbWeaponsLMG.TabIndex = 4
        Me.gbWeaponsLMG.TabStop = False
        Me.gbWeaponsLMG.Text = "LMG"
        '
        'chkAttachmentsLMGScope
        '
        Me.chkAttachmentsLMGScope.AutoSize = True
        Me.chkAttachmentsLMGScope.Location = New System.Drawing.Point(93, 87)
        Me.chkAttachmentsLMGScope.Name = "chkAttachmentsLMGScope"
        Me.chkAttachmentsLMGScope.Size = New System.Drawing.Size(57, 17)
        Me.chkAttachmentsLMGScope.TabIndex = 22
        Me.chkAttachmentsLMGScope.Text = "Scope"
        Me.chkAttachmentsLMGScope.UseVisualStyleBackColor = True
        '
        'chkAttachmentsLMGGrip
        '
        Me.chkAttachmentsLMGGrip.AutoSize = True
        Me.chkAttachmentsLMGGrip.Location = New System.Drawing.Point(93, 41)
        Me.chkAttachmentsLMGGrip.Name = "chkAttachmentsLMGGrip"
        Me.chkAttachmentsLMGGrip.Size = New System.Drawing.Size(45, 17)
        Me.chkAttachmentsLMGGrip.TabIndex = 21
        Me.chkAttachmentsLMGGrip.Text = "Grip"
        Me.chkAttachmentsLMGGrip.UseVisualStyleBackColor = True
        '
        'chkAttachmentsLMGRedDot
        '
        Me.chkAttachmentsLMGRedDot.AutoSize = True
        Me.chkAttachmentsLMGRedDot.Location = New System.Drawing.Point(93, 64)
        Me.chkAttachmentsLMGRedDot.Name = "chkAttachmentsLMGRedDot"
        Me.chkAttachmentsLMGRedDot.Size = New System.Drawing.Size(66, 17)
        Me.chkAttachmentsLMGRedDot.TabIndex = 20
        Me.chkAttachmentsLMGRedDot.Text = "Red Dot"
        Me.chkAttachmentsLMGRedDot.UseVisualStyleBackColor = True
        '
        'chkAttachmentsLMGNone
        '
        Me.chkAttachmentsLMGNone.AutoSize = True
        Me.chkAttachmentsLMGNone.Location = New System.Drawing.Point(93, 19)
        Me.chkAttachmentsLMGNone.Name = "chkAttachmentsLMGNone"
        Me.chkAttachmentsLMGNone.Size = New System.Drawing.Size(52, 17)
        Me.chkAttachmentsLMGNone.TabIndex = 19
        Me.chkAttachmentsLMGNone.Text = "None"
        Me.chkAttachmentsLMGNone.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetLMG
        '
        Me.cmdWeaponsGetLMG.Location = New System.Drawing.Point(6, 112)
        Me.cmdWeaponsGetLMG.Name = "cmdWeaponsGetLMG"
        Me.cmdWeaponsGetLMG.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetLMG.TabIndex = 6
        Me.cmdWeaponsGetLMG.Text = "Get"
        Me.cmdWeaponsGetLMG.UseVisualStyleBackColor = True
        '
        'chkWeaponsM60E4
        '
        Me.chkWeaponsM60E4.AutoSize = True
        Me.chkWeaponsM60E4.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsM60E4.Name = "chkWeaponsM60E4"
        Me.chkWeaponsM60E4.Size = New System.Drawing.Size(60, 17)
        Me.chkWeaponsM60E4.TabIndex = 5
        Me.chkWeaponsM60E4.Text = "M60E4"
        Me.chkWeaponsM60E4.UseVisualStyleBackColor = True
        '
        'chkWeaponsRPD
        '
        Me.chkWeaponsRPD.AutoSize = True
        Me.chkWeaponsRPD.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsRPD.Name = "chkWeaponsRPD"
        Me.chkWeaponsRPD.Size = New System.Drawing.Size(49, 17)
        Me.chkWeaponsRPD.TabIndex = 4
        Me.chkWeaponsRPD.Text = "RPD"
        Me.chkWeaponsRPD.UseVisualStyleBackColor = True
        '
        'chkWeaponsSAW
        '
        Me.chkWeaponsSAW.AutoSize = True
        Me.chkWeaponsSAW.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsSAW.Name = "chkWeaponsSAW"
        Me.chkWeaponsSAW.Size = New System.Drawing.Size(81, 17)
        Me.chkWeaponsSAW.TabIndex = 3
        Me.chkWeaponsSAW.Text = "M249 SAW"
        Me.chkWeaponsSAW.UseVisualStyleBackColor = True
        '
        'gbWeaponsShotguns
        '
        Me.gbWeaponsShotguns.Controls.Add(Me.chkAttachmentsShotgunGrip)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkAttachmentsShotgunRedDot)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkAttachmentsShotgunNone)
        Me.gbWeaponsShotguns.Controls.Add(Me.cmdWeaponsGetShotguns)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkWeaponsWinchester1200)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkWeaponsM1014)
        Me.gbWeaponsShotguns.Location = New System.Drawing.Point(353, 3)
        Me.gbWeaponsShotguns.Name = "gbWeaponsShotguns"
        Me.gbWeaponsShotguns.Size = New System.Drawing.Size(169, 121)
        Me.gbWeaponsShotguns.TabIndex = 3
        Me.gbWeaponsShotguns.TabStop = False
        Me.gbWeaponsShotguns.Text = "Shotguns"
        '
        'chkAttachmentsShotgunGrip
        '
        Me.chkAttachmentsShotgunGrip.AutoSize = True
        Me.chkAttachmentsShotgunGrip.Location = New System.Drawing.Point(93, 41)
        Me.chkAttachmentsShotgunGrip.Name = "chkAttachmentsShotgunGrip"
        Me.chkAttachmentsShotgunGrip.Size = New System.Drawing.Size(45, 17)
        Me.chkAttachmentsShotgunGrip.TabIndex = 18
        Me.chkAttachmentsShotgunGrip.Text = "Grip"
        Me.chkAttachmentsShotgunGrip.UseVisualStyleBackColor = True
        '
        'chkAttachmentsShotgunRedDot
        '
        Me.chkAttachmentsShotgunRedDot.AutoSize = True
        Me.chkAttachmentsShotgunRedDot.Location = New System.Drawing.Point(93, 64)
        Me.chkAttachmentsShotgunRedDot.Name = "chkAttachmentsShotgunRedDot"
        Me.chkAttachmentsShotgunRedDot.Size = New System.Drawing.Size(66, 17)
        Me.chkAttachmentsShotgunRedDot.TabIndex = 17
        Me.chkAttachmentsShotgunRedDot.Text = "Red Dot"
        Me.chkAttachmentsShotgunRedDot.UseVisualStyleBackColor = True
        '
        'chkAttachmentsShotgunNone
        '
        Me.chkAttachmentsShotgunNone.AutoSize = True
        Me.chkAttachmentsShotgunNone.Location = New System.Drawing.Point(93, 19)
        Me.chkAttachmentsShotgunNone.Name = "chkAttachmentsShotgunNone"
        Me.chkAttachmentsShotgunNone.Size = New System.Drawing.Size(52, 17)
        Me.chkAttachmentsShotgunNone.TabIndex = 16
        Me.chkAttachmentsShotgunNone.Text = "None"
        Me.chkAttachmentsShotgunNone.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetShotguns
        '
        Me.cmdWeaponsGetShotguns.Location = New System.Drawing.Point(6, 92)
        Me.cmdWeaponsGetShotguns.Name = "cmdWeaponsGetShotguns"
        Me.cmdWeaponsGetShotguns.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetShotguns.TabIndex = 8
        Me.cmdWeaponsGetShotguns.Text = "Get"
        Me.cmdWeaponsGetShotguns.UseVisualStyleBackColor = True
        '
        'chkWeaponsWinchester1200
        '
        Me.chkWeaponsWinchester1200.AutoSize = True
        Me.chkWeaponsWinchester1200.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsWinchester1200.Name = "chkWeaponsWinchester1200"
        Me.chkWeaponsWinchester1200.Size = New System.Drawing.Size(61, 17)
        Me.chkWeaponsWinchester1200.TabIndex = 7
        Me.chkWeaponsWinchester1200.Text = "W1200"
        Me.chkWeaponsWinchester1200.UseVisualStyleBackColor = True
        '
        'chkWeaponsM1014
        '
        Me.chkWeaponsM1014.AutoSize = True
        Me.chkWeaponsM1014.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsM1014.Name = "chkWeaponsM1014"
        Me.chkWeaponsM1014.Size = New System.Drawing.Size(59, 17)
        Me.chkWeaponsM1014.TabIndex = 6
        Me.chkWeaponsM1014.Text = "M1014"
        Me.chkWeaponsM1014.UseVisualStyleBackColor = True
        '
        'cmdWeaponsSend
        '
        Me.cmdWeaponsSend.Location = New System.Drawing.Point(656, 6)
        Me.cmdWeaponsSend.Name = "cmdWeaponsSend"
        Me.cmdWeaponsSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsSend.TabIndex = 2
        Me.cmdWeaponsSend.Text = "Send"
        Me.cmdWeaponsSend.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetAll
        '
        Me.cmdWeaponsGetAll.Location = New System.Drawing.Point(547, 6)
        Me.cmdWeaponsGetAll.Name = "cmdWeaponsGetAll"
        Me.cmdWeaponsGetAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetAll.TabIndex = 1
        Me.cmdWeaponsGetAll.Text = "Get All"
        Me.cmdWeaponsGetAll.UseVisualStyleBackColor = True
        '
        'gbWeaponsSMG
        '
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGScope)
        Me.gbWeaponsSMG.Controls.Add(Me.cmdWeaponsGetSMG)
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGSilencer)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsP90)
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGRedDot)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsAK47U)
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGNone)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsUZI)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsSKORPION)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsMP5)
        Me.gbWeaponsSMG.Location = New System.Drawing.Point(178, 3)
        Me.gbWeaponsSMG.Name = "gbWeaponsSMG"
        Me.gbWeaponsSMG.Size = New System.Drawing.Size(169, 165)
        Me.gbWeaponsSMG.TabIndex = 0
        Me.gbWeaponsSMG.TabStop = False
        Me.gbWeaponsSMG.Text = "SMG"
        '
        'chkAttachmentsSMGScope
        '
        Me.chkAttachmentsSMGScope.AutoSize = True
        Me.chkAttachmentsSMGScope.Location = New System.Drawing.Point(93, 65)
        Me.chkAttachmentsSMGScope.Name = "chkAttachmentsSMGScope"
        Me.chkAttachmentsSMGScope.Size = New System.Drawing.Size(57, 17)
        Me.chkAttachmentsSMGScope.TabIndex = 15
        Me.chkAttachmentsSMGScope.Text = "Scope"
        Me.chkAttachmentsSMGScope.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetSMG
        '
        Me.cmdWeaponsGetSMG.Location = New System.Drawing.Point(6, 136)
        Me.cmdWeaponsGetSMG.Name = "cmdWeaponsGetSMG"
        Me.cmdWeaponsGetSMG.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetSMG.TabIndex = 5
        Me.cmdWeaponsGetSMG.Text = "Get"
        Me.cmdWeaponsGetSMG.UseVisualStyleBackColor = True
        '
        'chkAttachmentsSMGSilencer
        '
        Me.chkAttachmentsSMGSilencer.AutoSize = True
        Me.chkAttachmentsSMGSilencer.Location = New System.Drawing.Point(93, 88)
        Me.chkAttachmentsSMGSilencer.Name = "chkAttachmentsSMGSilencer"
        Me.chkAttachmentsSMGSilencer.Size = New System.Drawing.Size(64, 17)
        Me.chkAttachmentsSMGSilencer.TabIndex = 14
        Me.chkAttachmentsSMGSilencer.Text = "Silencer"
        Me.chkAttachmentsSMGSilencer.UseVisualStyleBackColor = True
        '
        'chkWeaponsP90
        '
        Me.chkWeaponsP90.AutoSize = True
        Me.chkWeaponsP90.Location = New System.Drawing.Point(6, 111)
        Me.chkWeaponsP90.Name = "chkWeaponsP90"
        Me.chkWeaponsP90.Size = New System.Drawing.Size(45, 17)
        Me.chkWeaponsP90.TabIndex = 4
        Me.chkWeaponsP90.Text = "P90"
        Me.chkWeaponsP90.UseVisualStyleBackColor = True
        '
        'chkAttachmentsSMGRedDot
        '
        Me.chkAttachmentsSMGRedDot.AutoSize = True
        Me.chkAttachmentsSMGRedDot.Location = New System.Drawing.Point(93, 42)
        Me.chkAttachmentsSMGRedDot.Name = "chkAttachmentsSMGRedDot"
        Me.chkAttachmentsSMGRedDot.Size = New System.Drawing.Size(66, 17)
        Me.chkAttachmentsSMGRedDot.TabIndex = 13
        Me.chkAttachmentsSMGRedDot.Text = "Red Dot"
        Me.chkAttachmentsSMGRedDot.UseVisualStyleBackColor = True
        '
        'chkWeaponsAK47U
        '
        Me.chkWeaponsAK47U.AutoSize = True
        Me.chkWeaponsAK47U.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsAK47U.Name = "chkWeaponsAK47U"
        Me.chkWeaponsAK47U.Size = New System.Drawing.Size(58, 17)
        Me.chkWeaponsAK47U.TabIndex = 3
        Me.chkWeaponsAK47U.Text = "AK47u"
        Me.chkWeaponsAK47U.UseVisualStyleBackColor = True
        '
        'chkAttachmentsSMGNone
        '
        Me.chkAttachmentsSMGNone.AutoSize = True
        Me.chkAttachmentsSMGNone.Location = New System.Drawing.Point(93, 19)
        Me.chkAttachmentsSMGNone.Name = "chkAttachmentsSMGNone"
        Me.chkAttachmentsSMGNone.Size = New System.Drawing.Size(52, 17)
        Me.chkAttachmentsSMGNone.TabIndex = 12
        Me.chkAttachmentsSMGNone.Text = "None"
        Me.chkAttachmentsSMGNone.UseVisualStyleBackColor = True
        '
        'chkWeaponsUZI
        '
        Me.chkWeaponsUZI.AutoSize = True
        Me.chkWeaponsUZI.Location = New System.Drawing.Point(6, 65)
        Me.chkWeaponsUZI.Name = "chkWeaponsUZI"
        Me.chkWeaponsUZI.Size = New System.Drawing.Size(63, 17)
        Me.chkWeaponsUZI.TabIndex = 2
        Me.chkWeaponsUZI.Text = "Mini-Uzi"
        Me.chkWeaponsUZI.UseVisualStyleBackColor = True
        '
        'chkWeaponsSKORPION
        '
        Me.chkWeaponsSKORPION.AutoSize = True
        Me.chkWeaponsSKORPION.Location = New System.Drawing.Point(6, 42)
        Me.chkWeaponsSKORPION.Name = "chkWeaponsSKORPION"
        Me.chkWeaponsSKORPION.Size = New System.Drawing.Size(68, 17)
        Me.chkWeaponsSKORPION.TabIndex = 1
        Me.chkWeaponsSKORPION.Text = "Skorpion"
        Me.chkWeaponsSKORPION.UseVisualStyleBackColor = True
        '
        'chkWeaponsMP5
        '
        Me.chkWeaponsMP5.AutoSize = True
        Me.chkWeaponsMP5.Location = New System.Drawing.Point(6, 19)
        Me.chkWeaponsMP5.Name = "chkWeaponsMP5"
        Me.chkWeaponsMP5.Size = New System.Drawing.Size(48, 17)
        Me.chkWeaponsMP5.TabIndex = 0
        Me.chkWeaponsMP5.Text = "MP5"
        Me.chkWeaponsMP5.UseVisualStyleBackColor = True
        '
        'tpCP
        '
        Me.tpCP.Controls.Add(Me.gbCP)
        Me.tpCP.Location = New System.Drawing.Point(4, 22)
        Me.tpCP.Name = "tpCP"
        Me.tpCP.Size = New System.Drawing.Size(762, 497)
        Me.tpCP.TabIndex = 10
        Me.tpCP.Text = "My CP"
        Me.tpCP.UseVisualStyleBackColor = True
        '
        'gbCP
        '
        Me.gbCP.Controls.Add(Me.cmdCpCreateConfigs)
        Me.gbCP.Controls.Add(Me.cmdCPShutDownServer)
        Me.gbCP.Controls.Add(Me.cmdCPRestartServer)
        Me.gbCP.Controls.Add(Me.gbCPCommandLineParrameters)
        Me.gbCP.Controls.Add(Me.cmdCPStartServer)
        Me.gbCP.Controls.Add(Me.lblCPmessage)
        Me.gbCP.Location = New System.Drawing.Point(3, 3)
        Me.gbCP.Name = "gbCP"
        Me.gbCP.Size = New System.Drawing.Size(756, 491)
        Me.gbCP.TabIndex = 11
        Me.gbCP.TabStop = False
        Me.gbCP.Text = "Local CP"
        '
        'cmdCpCreateConfigs
        '
        Me.cmdCpCreateConfigs.Location = New System.Drawing.Point(589, 189)
        Me.cmdCpCreateConfigs.Name = "cmdCpCreateConfigs"
        Me.cmdCpCreateConfigs.Size = New System.Drawing.Size(103, 23)
        Me.cmdCpCreateConfigs.TabIndex = 24
        Me.cmdCpCreateConfigs.Text = "Create Configs"
        Me.cmdCpCreateConfigs.UseVisualStyleBackColor = True
        '
        'cmdCPShutDownServer
        '
        Me.cmdCPShutDownServer.Location = New System.Drawing.Point(589, 276)
        Me.cmdCPShutDownServer.Name = "cmdCPShutDownServer"
        Me.cmdCPShutDownServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPShutDownServer.TabIndex = 23
        Me.cmdCPShutDownServer.Text = "Shut Down Server"
        Me.cmdCPShutDownServer.UseVisualStyleBackColor = True
        '
        'cmdCPRestartServer
        '
        Me.cmdCPRestartServer.Location = New System.Drawing.Point(589, 247)
        Me.cmdCPRestartServer.Name = "cmdCPRestartServer"
        Me.cmdCPRestartServer.Size = New System.Drawing.Size(103, 23)
        Me.cmdCPRestartServer.TabIndex = 22
        Me.cmdCPRestartServer.Text = "Restart Server"
        Me.cmdCPRestartServer.UseVisualStyleBackColor = True
        '
        'gbCPCommandLineParrameters
        '
        Me.gbCPCommandLineParrameters.Controls.Add(Me.lblCPCommandLine)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmdCPUpdateCommandLine)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmdCPSaveSettings)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmbCPsv_punkbuster)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.cmbCPdedicated)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPCommandLine)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.txtCPfs_game)
        Me.gbCPCommandLineParrameters.Controls.Add(Me.chkCPfs_game)
    End Sub

End Class
