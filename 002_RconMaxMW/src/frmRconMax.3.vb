Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Management


Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'cmdLoDemolitionsSet
        '
        Me.cmdLoDemolitionsSet.Location = New System.Drawing.Point(113, 209)
        Me.cmdLoDemolitionsSet.Name = "cmdLoDemolitionsSet"
        Me.cmdLoDemolitionsSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoDemolitionsSet.TabIndex = 31
        Me.cmdLoDemolitionsSet.Text = "Set"
        Me.cmdLoDemolitionsSet.UseVisualStyleBackColor = True
        '
        'cmdLoDemolitionsGet
        '
        Me.cmdLoDemolitionsGet.Location = New System.Drawing.Point(6, 209)
        Me.cmdLoDemolitionsGet.Name = "cmdLoDemolitionsGet"
        Me.cmdLoDemolitionsGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoDemolitionsGet.TabIndex = 30
        Me.cmdLoDemolitionsGet.Text = "Get"
        Me.cmdLoDemolitionsGet.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(29, 185)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(41, 13)
        Me.Label82.TabIndex = 29
        Me.Label82.Text = "Perk 3:"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(29, 158)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(41, 13)
        Me.Label83.TabIndex = 28
        Me.Label83.Text = "Perk 2:"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(29, 131)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(41, 13)
        Me.Label84.TabIndex = 27
        Me.Label84.Text = "Perk 1:"
        '
        'cmbLoDemolitionsPerk3
        '
        Me.cmbLoDemolitionsPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsPerk3.FormattingEnabled = True
        Me.cmbLoDemolitionsPerk3.Location = New System.Drawing.Point(76, 182)
        Me.cmbLoDemolitionsPerk3.Name = "cmbLoDemolitionsPerk3"
        Me.cmbLoDemolitionsPerk3.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsPerk3.TabIndex = 26
        '
        'cmbLoDemolitionsPerk2
        '
        Me.cmbLoDemolitionsPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsPerk2.FormattingEnabled = True
        Me.cmbLoDemolitionsPerk2.Location = New System.Drawing.Point(76, 155)
        Me.cmbLoDemolitionsPerk2.Name = "cmbLoDemolitionsPerk2"
        Me.cmbLoDemolitionsPerk2.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsPerk2.TabIndex = 25
        '
        'cmbLoDemolitionsPerk1
        '
        Me.cmbLoDemolitionsPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsPerk1.FormattingEnabled = True
        Me.cmbLoDemolitionsPerk1.Location = New System.Drawing.Point(76, 128)
        Me.cmbLoDemolitionsPerk1.Name = "cmbLoDemolitionsPerk1"
        Me.cmbLoDemolitionsPerk1.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsPerk1.TabIndex = 24
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(6, 104)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(64, 13)
        Me.Label85.TabIndex = 23
        Me.Label85.Text = "Attachment:"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(9, 77)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(61, 13)
        Me.Label86.TabIndex = 22
        Me.Label86.Text = "Secondary:"
        '
        'cmbLoDemolitionsSecAttch
        '
        Me.cmbLoDemolitionsSecAttch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsSecAttch.FormattingEnabled = True
        Me.cmbLoDemolitionsSecAttch.Location = New System.Drawing.Point(76, 101)
        Me.cmbLoDemolitionsSecAttch.Name = "cmbLoDemolitionsSecAttch"
        Me.cmbLoDemolitionsSecAttch.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsSecAttch.TabIndex = 21
        '
        'cmbLoDemolitionsSec
        '
        Me.cmbLoDemolitionsSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsSec.FormattingEnabled = True
        Me.cmbLoDemolitionsSec.Location = New System.Drawing.Point(76, 74)
        Me.cmbLoDemolitionsSec.Name = "cmbLoDemolitionsSec"
        Me.cmbLoDemolitionsSec.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsSec.TabIndex = 20
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(6, 50)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(64, 13)
        Me.Label87.TabIndex = 19
        Me.Label87.Text = "Attachment:"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(26, 23)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(44, 13)
        Me.Label88.TabIndex = 18
        Me.Label88.Text = "Primary:"
        '
        'cmbLoDemolitionsPrimAttach
        '
        Me.cmbLoDemolitionsPrimAttach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsPrimAttach.FormattingEnabled = True
        Me.cmbLoDemolitionsPrimAttach.Location = New System.Drawing.Point(76, 47)
        Me.cmbLoDemolitionsPrimAttach.Name = "cmbLoDemolitionsPrimAttach"
        Me.cmbLoDemolitionsPrimAttach.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsPrimAttach.TabIndex = 17
        '
        'cmbLoDemolitionsPrim
        '
        Me.cmbLoDemolitionsPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoDemolitionsPrim.FormattingEnabled = True
        Me.cmbLoDemolitionsPrim.Location = New System.Drawing.Point(76, 20)
        Me.cmbLoDemolitionsPrim.Name = "cmbLoDemolitionsPrim"
        Me.cmbLoDemolitionsPrim.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoDemolitionsPrim.TabIndex = 16
        '
        'tpWeapons
        '
        Me.tpWeapons.Controls.Add(Me.gbWeapons)
        Me.tpWeapons.Location = New System.Drawing.Point(4, 49)
        Me.tpWeapons.Name = "tpWeapons"
        Me.tpWeapons.Size = New System.Drawing.Size(768, 535)
        Me.tpWeapons.TabIndex = 8
        Me.tpWeapons.Text = "Weapons"
        Me.tpWeapons.UseVisualStyleBackColor = True
        '
        'gbWeapons
        '
        Me.gbWeapons.Controls.Add(Me.gbWeaponsAssaultRifles)
        Me.gbWeapons.Controls.Add(Me.cmdWeaponsDeSelectAll)
        Me.gbWeapons.Controls.Add(Me.gbWeaponsSMG)
        Me.gbWeapons.Controls.Add(Me.cmdWeaponsSelectAll)
        Me.gbWeapons.Controls.Add(Me.cmdWeaponsGetAll)
        Me.gbWeapons.Controls.Add(Me.lblModWareFare)
        Me.gbWeapons.Controls.Add(Me.cmdWeaponsSend)
        Me.gbWeapons.Controls.Add(Me.gbWeaponsShotguns)
        Me.gbWeapons.Controls.Add(Me.gbWeaponsGrenades)
        Me.gbWeapons.Controls.Add(Me.gbWeaponsLMG)
        Me.gbWeapons.Controls.Add(Me.gbWeaponsPistols)
        Me.gbWeapons.Controls.Add(Me.gbWeaponsSniperRifles)
        Me.gbWeapons.Location = New System.Drawing.Point(0, 0)
        Me.gbWeapons.Name = "gbWeapons"
        Me.gbWeapons.Size = New System.Drawing.Size(750, 410)
        Me.gbWeapons.TabIndex = 12
        Me.gbWeapons.TabStop = False
        Me.gbWeapons.Text = "Weapons"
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
        Me.gbWeaponsAssaultRifles.Location = New System.Drawing.Point(6, 19)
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
        'cmdWeaponsDeSelectAll
        '
        Me.cmdWeaponsDeSelectAll.Location = New System.Drawing.Point(641, 381)
        Me.cmdWeaponsDeSelectAll.Name = "cmdWeaponsDeSelectAll"
        Me.cmdWeaponsDeSelectAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsDeSelectAll.TabIndex = 11
        Me.cmdWeaponsDeSelectAll.Text = "Deselect All"
        Me.cmdWeaponsDeSelectAll.UseVisualStyleBackColor = True
        '
        'gbWeaponsSMG
        '
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGScope)
        Me.gbWeaponsSMG.Controls.Add(Me.cmdWeaponsGetSMG)
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGSilencer)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsP90)
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGRedDot)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsAK74U)
        Me.gbWeaponsSMG.Controls.Add(Me.chkAttachmentsSMGNone)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsUZI)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsSKORPION)
        Me.gbWeaponsSMG.Controls.Add(Me.chkWeaponsMP5)
        Me.gbWeaponsSMG.Location = New System.Drawing.Point(181, 19)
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
        'chkWeaponsAK74U
        '
        Me.chkWeaponsAK74U.AutoSize = True
        Me.chkWeaponsAK74U.Location = New System.Drawing.Point(6, 88)
        Me.chkWeaponsAK74U.Name = "chkWeaponsAK74U"
        Me.chkWeaponsAK74U.Size = New System.Drawing.Size(58, 17)
        Me.chkWeaponsAK74U.TabIndex = 3
        Me.chkWeaponsAK74U.Text = "AK74u"
        Me.chkWeaponsAK74U.UseVisualStyleBackColor = True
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
        'cmdWeaponsSelectAll
        '
        Me.cmdWeaponsSelectAll.Location = New System.Drawing.Point(532, 381)
        Me.cmdWeaponsSelectAll.Name = "cmdWeaponsSelectAll"
        Me.cmdWeaponsSelectAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsSelectAll.TabIndex = 10
        Me.cmdWeaponsSelectAll.Text = "Select All"
        Me.cmdWeaponsSelectAll.UseVisualStyleBackColor = True
        '
        'cmdWeaponsGetAll
        '
        Me.cmdWeaponsGetAll.Location = New System.Drawing.Point(531, 19)
        Me.cmdWeaponsGetAll.Name = "cmdWeaponsGetAll"
        Me.cmdWeaponsGetAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetAll.TabIndex = 1
        Me.cmdWeaponsGetAll.Text = "Get All"
        Me.cmdWeaponsGetAll.UseVisualStyleBackColor = True
        '
        'lblModWareFare
        '
        Me.lblModWareFare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModWareFare.Location = New System.Drawing.Point(531, 46)
        Me.lblModWareFare.Name = "lblModWareFare"
        Me.lblModWareFare.Size = New System.Drawing.Size(212, 121)
        Me.lblModWareFare.TabIndex = 9
        Me.lblModWareFare.Text = "This feature requires the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modwarfare mod " & _
            "to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed on your s" & _
            "erver." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information on this mo" & _
            "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be found on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "RconMax(MW) website."
        Me.lblModWareFare.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdWeaponsSend
        '
        Me.cmdWeaponsSend.Location = New System.Drawing.Point(640, 19)
        Me.cmdWeaponsSend.Name = "cmdWeaponsSend"
        Me.cmdWeaponsSend.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsSend.TabIndex = 2
        Me.cmdWeaponsSend.Text = "Send"
        Me.cmdWeaponsSend.UseVisualStyleBackColor = True
        '
        'gbWeaponsShotguns
        '
        Me.gbWeaponsShotguns.Controls.Add(Me.chkAttachmentsShotgunGrip)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkAttachmentsShotgunRedDot)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkAttachmentsShotgunNone)
        Me.gbWeaponsShotguns.Controls.Add(Me.cmdWeaponsGetShotguns)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkWeaponsWinchester1200)
        Me.gbWeaponsShotguns.Controls.Add(Me.chkWeaponsM1014)
        Me.gbWeaponsShotguns.Location = New System.Drawing.Point(356, 19)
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
        'gbWeaponsGrenades
        '
        Me.gbWeaponsGrenades.Controls.Add(Me.cmdWeaponsGetGrenades)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsSmoke)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsFlash)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsConcussion)
        Me.gbWeaponsGrenades.Controls.Add(Me.chkWeaponsFrag)
        Me.gbWeaponsGrenades.Location = New System.Drawing.Point(531, 217)
        Me.gbWeaponsGrenades.Name = "gbWeaponsGrenades"
        Me.gbWeaponsGrenades.Size = New System.Drawing.Size(184, 94)
        Me.gbWeaponsGrenades.TabIndex = 7
        Me.gbWeaponsGrenades.TabStop = False
        Me.gbWeaponsGrenades.Text = "Grenades"
        '
        'cmdWeaponsGetGrenades
        '
        Me.cmdWeaponsGetGrenades.Location = New System.Drawing.Point(6, 65)
        Me.cmdWeaponsGetGrenades.Name = "cmdWeaponsGetGrenades"
        Me.cmdWeaponsGetGrenades.Size = New System.Drawing.Size(103, 23)
        Me.cmdWeaponsGetGrenades.TabIndex = 5
        Me.cmdWeaponsGetGrenades.Text = "Get"
        Me.cmdWeaponsGetGrenades.UseVisualStyleBackColor = True
        '
        'chkWeaponsSmoke
        '
        Me.chkWeaponsSmoke.AutoSize = True
        Me.chkWeaponsSmoke.Location = New System.Drawing.Point(103, 43)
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
        Me.chkWeaponsFrag.Location = New System.Drawing.Point(103, 19)
        Me.chkWeaponsFrag.Name = "chkWeaponsFrag"
        Me.chkWeaponsFrag.Size = New System.Drawing.Size(47, 17)
        Me.chkWeaponsFrag.TabIndex = 1
        Me.chkWeaponsFrag.Text = "Frag"
        Me.chkWeaponsFrag.UseVisualStyleBackColor = True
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
        Me.gbWeaponsLMG.Location = New System.Drawing.Point(181, 190)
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
        Me.gbWeaponsPistols.Location = New System.Drawing.Point(356, 146)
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
        Me.gbWeaponsSniperRifles.Location = New System.Drawing.Point(6, 237)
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
        'tpPBucon
        '
        Me.tpPBucon.Controls.Add(Me.gbPBUCON)
        Me.tpPBucon.Location = New System.Drawing.Point(4, 49)
        Me.tpPBucon.Name = "tpPBucon"
        Me.tpPBucon.Size = New System.Drawing.Size(768, 535)
        Me.tpPBucon.TabIndex = 13
        Me.tpPBucon.Text = "LCM"
        Me.tpPBucon.UseVisualStyleBackColor = True
        '
        'gbPBUCON
        '
        Me.gbPBUCON.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPBUCON.Controls.Add(Me.gbLcmPlayerCount)
        Me.gbPBUCON.Controls.Add(Me.SplitContPBUCON)
        Me.gbPBUCON.Controls.Add(Me.cmdStartPBucon)
        Me.gbPBUCON.Controls.Add(Me.cmdPBuconScreenShot)
        Me.gbPBUCON.Controls.Add(Me.cmdPBuconBan)
        Me.gbPBUCON.Controls.Add(Me.cmdPBuconTempBan)
        Me.gbPBUCON.Controls.Add(Me.cmdPBuconKick)
        Me.gbPBUCON.Controls.Add(Me.lblPBuconKicks)
        Me.gbPBUCON.Controls.Add(Me.lblPBuconWarns)
        Me.gbPBUCON.Controls.Add(Me.txtPBuconQtyKick)
        Me.gbPBUCON.Controls.Add(Me.txtPBuconQtyWarn)
        Me.gbPBUCON.Controls.Add(Me.gbMyIP)
        Me.gbPBUCON.Controls.Add(Me.gbQuickMessage)
        Me.gbPBUCON.Controls.Add(Me.cmdPBuconBannedWords)
        Me.gbPBUCON.Controls.Add(Me.chkMonitorReadChat)
        Me.gbPBUCON.Controls.Add(Me.txtPbuconResize)
        Me.gbPBUCON.Location = New System.Drawing.Point(0, 0)
        Me.gbPBUCON.Name = "gbPBUCON"
        Me.gbPBUCON.Size = New System.Drawing.Size(768, 535)
        Me.gbPBUCON.TabIndex = 78
        Me.gbPBUCON.TabStop = False
        Me.gbPBUCON.Text = "LCM"
        '
        'gbLcmPlayerCount
        '
        Me.gbLcmPlayerCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLcmPlayerCount.Controls.Add(Me.lblLcmPlayersInList)
        Me.gbLcmPlayerCount.Location = New System.Drawing.Point(513, 450)
        Me.gbLcmPlayerCount.Name = "gbLcmPlayerCount"
        Me.gbLcmPlayerCount.Size = New System.Drawing.Size(249, 79)
        Me.gbLcmPlayerCount.TabIndex = 108
        Me.gbLcmPlayerCount.TabStop = False
        '
        'lblLcmPlayersInList
        '
        Me.lblLcmPlayersInList.Location = New System.Drawing.Point(164, 16)
        Me.lblLcmPlayersInList.Name = "lblLcmPlayersInList"
        Me.lblLcmPlayersInList.Size = New System.Drawing.Size(79, 60)
        Me.lblLcmPlayersInList.TabIndex = 0
        Me.lblLcmPlayersInList.Text = "Players" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        Me.lblLcmPlayersInList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContPBUCON
        '
        Me.SplitContPBUCON.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContPBUCON.Location = New System.Drawing.Point(6, 77)
        Me.SplitContPBUCON.Name = "SplitContPBUCON"
        '
        'SplitContPBUCON.Panel1
        '
        Me.SplitContPBUCON.Panel1.Controls.Add(Me.dgPBUCON)
        '
        'SplitContPBUCON.Panel2
        '
        Me.SplitContPBUCON.Panel2.Controls.Add(Me.ChartLcmPlayerNumbers)
        Me.SplitContPBUCON.Panel2.Controls.Add(Me.dgvPBuconPlayers)
        Me.SplitContPBUCON.Size = New System.Drawing.Size(759, 367)
        Me.SplitContPBUCON.SplitterDistance = 500
        Me.SplitContPBUCON.TabIndex = 107
        '
        'dgPBUCON
        '
        Me.dgPBUCON.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPBUCON.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPBUCON.Location = New System.Drawing.Point(3, 3)
        Me.dgPBUCON.Name = "dgPBUCON"
        Me.dgPBUCON.Size = New System.Drawing.Size(494, 361)
        Me.dgPBUCON.TabIndex = 87
        '
        'ChartLcmPlayerNumbers
        '
        Me.ChartLcmPlayerNumbers.Location = New System.Drawing.Point(14, 168)
        Me.ChartLcmPlayerNumbers.Name = "ChartLcmPlayerNumbers"
        Me.ChartLcmPlayerNumbers.NSeries = 0
        Me.ChartLcmPlayerNumbers.NValues = 0
        Me.ChartLcmPlayerNumbers.Size = New System.Drawing.Size(232, 196)
        Me.ChartLcmPlayerNumbers.TabIndex = 1
        Me.ChartLcmPlayerNumbers.Visible = False
        '
        'dgvPBuconPlayers
        '
        Me.dgvPBuconPlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPBuconPlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPBuconPlayers.ContextMenuStrip = Me.ContextPBuconPlayers
        Me.dgvPBuconPlayers.Location = New System.Drawing.Point(3, 3)
        Me.dgvPBuconPlayers.Name = "dgvPBuconPlayers"
        Me.dgvPBuconPlayers.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvPBuconPlayers.Size = New System.Drawing.Size(247, 361)
        Me.dgvPBuconPlayers.TabIndex = 102
        '
        'ContextPBuconPlayers
        '
        Me.ContextPBuconPlayers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HighlightChatToolStripMenuItem, Me.ToolStripSeparator4, Me.PBScreenShotToolStripMenuItem, Me.PBKickToolStripMenuItem, Me.ToolStripSeparator2, Me.KickToolStripMenuItem, Me.TempBanToolStripMenuItem, Me.BanToolStripMenuItem, Me.ToolStripSeparator3, Me.ApproveForRAToolStripMenuItem})
        Me.ContextPBuconPlayers.Name = "ContextPBuconPlayers"
        Me.ContextPBuconPlayers.Size = New System.Drawing.Size(151, 176)
        '
        'HighlightChatToolStripMenuItem
        '
        Me.HighlightChatToolStripMenuItem.Name = "HighlightChatToolStripMenuItem"
        Me.HighlightChatToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.HighlightChatToolStripMenuItem.Text = "Highlight Chat"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(147, 6)
        '
        'PBScreenShotToolStripMenuItem
        '
        Me.PBScreenShotToolStripMenuItem.Name = "PBScreenShotToolStripMenuItem"
        Me.PBScreenShotToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PBScreenShotToolStripMenuItem.Text = "PB Screen Shot"
        '
        'PBKickToolStripMenuItem
        '
        Me.PBKickToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DurationToolStripMenuItem, Me.ToolStriptxtDuration, Me.ReasonToolStripMenuItem, Me.ToolStriptxtPBkickReason, Me.PBKickAltToolStripMenuItem})

End Sub

#End Region

End Class
