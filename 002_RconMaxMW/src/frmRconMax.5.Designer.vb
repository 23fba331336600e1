Partial Class frmRconMax
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'chkClassDropWeaponSpecOps
        '
        Me.chkClassDropWeaponSpecOps.Location = New System.Drawing.Point(6, 42)
        Me.chkClassDropWeaponSpecOps.Name = "chkClassDropWeaponSpecOps"
        Me.chkClassDropWeaponSpecOps.Size = New System.Drawing.Size(73, 17)
        Me.chkClassDropWeaponSpecOps.TabIndex = 11
        Me.chkClassDropWeaponSpecOps.Text = "Spec Ops"
        Me.chkClassDropWeaponSpecOps.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponAssault
        '
        Me.chkClassDropWeaponAssault.AutoSize = True
        Me.chkClassDropWeaponAssault.Location = New System.Drawing.Point(6, 19)
        Me.chkClassDropWeaponAssault.Name = "chkClassDropWeaponAssault"
        Me.chkClassDropWeaponAssault.Size = New System.Drawing.Size(60, 17)
        Me.chkClassDropWeaponAssault.TabIndex = 10
        Me.chkClassDropWeaponAssault.Text = "Assault"
        Me.chkClassDropWeaponAssault.UseVisualStyleBackColor = True
        '
        'cmdClassPerksGetAll
        '
        Me.cmdClassPerksGetAll.Location = New System.Drawing.Point(302, 19)
        Me.cmdClassPerksGetAll.Name = "cmdClassPerksGetAll"
        Me.cmdClassPerksGetAll.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassPerksGetAll.TabIndex = 81
        Me.cmdClassPerksGetAll.Text = "Get All"
        Me.cmdClassPerksGetAll.UseVisualStyleBackColor = True
        '
        'gbPerks1
        '
        Me.gbPerks1.Controls.Add(Me.cmdPerks1Get)
        Me.gbPerks1.Controls.Add(Me.chkPerksRpg)
        Me.gbPerks1.Controls.Add(Me.chkPerksClaymore)
        Me.gbPerks1.Controls.Add(Me.chkPerksC4)
        Me.gbPerks1.Controls.Add(Me.chkPerksSpecialGrenade)
        Me.gbPerks1.Controls.Add(Me.chkPerksFragGrenade)
        Me.gbPerks1.Controls.Add(Me.chkPerksDetectExplosive)
        Me.gbPerks1.Controls.Add(Me.chkPerksExtraAmmo)
        Me.gbPerks1.Location = New System.Drawing.Point(6, 208)
        Me.gbPerks1.Name = "gbPerks1"
        Me.gbPerks1.Size = New System.Drawing.Size(142, 233)
        Me.gbPerks1.TabIndex = 77
        Me.gbPerks1.TabStop = False
        Me.gbPerks1.Text = "Perks 1"
        '
        'cmdPerks1Get
        '
        Me.cmdPerks1Get.Location = New System.Drawing.Point(6, 204)
        Me.cmdPerks1Get.Name = "cmdPerks1Get"
        Me.cmdPerks1Get.Size = New System.Drawing.Size(103, 23)
        Me.cmdPerks1Get.TabIndex = 21
        Me.cmdPerks1Get.Text = "Get"
        Me.cmdPerks1Get.UseVisualStyleBackColor = True
        '
        'chkPerksRpg
        '
        Me.chkPerksRpg.AutoSize = True
        Me.chkPerksRpg.Location = New System.Drawing.Point(6, 134)
        Me.chkPerksRpg.Name = "chkPerksRpg"
        Me.chkPerksRpg.Size = New System.Drawing.Size(49, 17)
        Me.chkPerksRpg.TabIndex = 20
        Me.chkPerksRpg.Text = "RPG"
        Me.chkPerksRpg.UseVisualStyleBackColor = True
        '
        'chkPerksClaymore
        '
        Me.chkPerksClaymore.AutoSize = True
        Me.chkPerksClaymore.Location = New System.Drawing.Point(6, 88)
        Me.chkPerksClaymore.Name = "chkPerksClaymore"
        Me.chkPerksClaymore.Size = New System.Drawing.Size(69, 17)
        Me.chkPerksClaymore.TabIndex = 19
        Me.chkPerksClaymore.Text = "Claymore"
        Me.chkPerksClaymore.UseVisualStyleBackColor = True
        '
        'chkPerksC4
        '
        Me.chkPerksC4.AutoSize = True
        Me.chkPerksC4.Location = New System.Drawing.Point(6, 65)
        Me.chkPerksC4.Name = "chkPerksC4"
        Me.chkPerksC4.Size = New System.Drawing.Size(39, 17)
        Me.chkPerksC4.TabIndex = 18
        Me.chkPerksC4.Text = "C4"
        Me.chkPerksC4.UseVisualStyleBackColor = True
        '
        'chkPerksSpecialGrenade
        '
        Me.chkPerksSpecialGrenade.AutoSize = True
        Me.chkPerksSpecialGrenade.Location = New System.Drawing.Point(6, 157)
        Me.chkPerksSpecialGrenade.Name = "chkPerksSpecialGrenade"
        Me.chkPerksSpecialGrenade.Size = New System.Drawing.Size(128, 17)
        Me.chkPerksSpecialGrenade.TabIndex = 17
        Me.chkPerksSpecialGrenade.Text = "Special Ggrenade x 3"
        Me.chkPerksSpecialGrenade.UseVisualStyleBackColor = True
        '
        'chkPerksFragGrenade
        '
        Me.chkPerksFragGrenade.AutoSize = True
        Me.chkPerksFragGrenade.Location = New System.Drawing.Point(6, 111)
        Me.chkPerksFragGrenade.Name = "chkPerksFragGrenade"
        Me.chkPerksFragGrenade.Size = New System.Drawing.Size(91, 17)
        Me.chkPerksFragGrenade.TabIndex = 16
        Me.chkPerksFragGrenade.Text = "Frag Grenade"
        Me.chkPerksFragGrenade.UseVisualStyleBackColor = True
        '
        'chkPerksDetectExplosive
        '
        Me.chkPerksDetectExplosive.AutoSize = True
        Me.chkPerksDetectExplosive.Location = New System.Drawing.Point(6, 19)
        Me.chkPerksDetectExplosive.Name = "chkPerksDetectExplosive"
        Me.chkPerksDetectExplosive.Size = New System.Drawing.Size(106, 17)
        Me.chkPerksDetectExplosive.TabIndex = 5
        Me.chkPerksDetectExplosive.Text = "Detect Explosive"
        Me.chkPerksDetectExplosive.UseVisualStyleBackColor = True
        '
        'chkPerksExtraAmmo
        '
        Me.chkPerksExtraAmmo.AutoSize = True
        Me.chkPerksExtraAmmo.Location = New System.Drawing.Point(6, 42)
        Me.chkPerksExtraAmmo.Name = "chkPerksExtraAmmo"
        Me.chkPerksExtraAmmo.Size = New System.Drawing.Size(82, 17)
        Me.chkPerksExtraAmmo.TabIndex = 14
        Me.chkPerksExtraAmmo.Text = "Extra Ammo"
        Me.chkPerksExtraAmmo.UseVisualStyleBackColor = True
        '
        'lblModWareFare2
        '
        Me.lblModWareFare2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModWareFare2.Location = New System.Drawing.Point(302, 45)
        Me.lblModWareFare2.Name = "lblModWareFare2"
        Me.lblModWareFare2.Size = New System.Drawing.Size(212, 119)
        Me.lblModWareFare2.TabIndex = 80
        Me.lblModWareFare2.Text = "This feature requires the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modwarfare mod to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed o" & _
            "n your server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information on this mod" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be found on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RconMax" & _
            "(MW) website."
        Me.lblModWareFare2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gbPerks2
        '
        Me.gbPerks2.Controls.Add(Me.cmdPerks2Get)
        Me.gbPerks2.Controls.Add(Me.chkPerksGpsJammer)
        Me.gbPerks2.Controls.Add(Me.chkPerksFastReload)
        Me.gbPerks2.Controls.Add(Me.chkPerksExplosiveDamage)
        Me.gbPerks2.Controls.Add(Me.chkPerksBulletDamage)
        Me.gbPerks2.Controls.Add(Me.chkPerksRof)
        Me.gbPerks2.Controls.Add(Me.chkPerksArmorVest)
        Me.gbPerks2.Location = New System.Drawing.Point(154, 208)
        Me.gbPerks2.Name = "gbPerks2"
        Me.gbPerks2.Size = New System.Drawing.Size(142, 233)
        Me.gbPerks2.TabIndex = 78
        Me.gbPerks2.TabStop = False
        Me.gbPerks2.Text = "Perks 2"
        '
        'cmdPerks2Get
        '
        Me.cmdPerks2Get.Location = New System.Drawing.Point(6, 204)
        Me.cmdPerks2Get.Name = "cmdPerks2Get"
        Me.cmdPerks2Get.Size = New System.Drawing.Size(103, 23)
        Me.cmdPerks2Get.TabIndex = 22
        Me.cmdPerks2Get.Text = "Get"
        Me.cmdPerks2Get.UseVisualStyleBackColor = True
        '
        'chkPerksGpsJammer
        '
        Me.chkPerksGpsJammer.AutoSize = True
        Me.chkPerksGpsJammer.Location = New System.Drawing.Point(6, 134)
        Me.chkPerksGpsJammer.Name = "chkPerksGpsJammer"
        Me.chkPerksGpsJammer.Size = New System.Drawing.Size(87, 17)
        Me.chkPerksGpsJammer.TabIndex = 1
        Me.chkPerksGpsJammer.Text = "GPS Jammer"
        Me.chkPerksGpsJammer.UseVisualStyleBackColor = True
        '
        'chkPerksFastReload
        '
        Me.chkPerksFastReload.AutoSize = True
        Me.chkPerksFastReload.Location = New System.Drawing.Point(6, 65)
        Me.chkPerksFastReload.Name = "chkPerksFastReload"
        Me.chkPerksFastReload.Size = New System.Drawing.Size(83, 17)
        Me.chkPerksFastReload.TabIndex = 13
        Me.chkPerksFastReload.Text = "Fast Reload"
        Me.chkPerksFastReload.UseVisualStyleBackColor = True
        '
        'chkPerksExplosiveDamage
        '
        Me.chkPerksExplosiveDamage.AutoSize = True
        Me.chkPerksExplosiveDamage.Location = New System.Drawing.Point(6, 88)
        Me.chkPerksExplosiveDamage.Name = "chkPerksExplosiveDamage"
        Me.chkPerksExplosiveDamage.Size = New System.Drawing.Size(114, 17)
        Me.chkPerksExplosiveDamage.TabIndex = 6
        Me.chkPerksExplosiveDamage.Text = "Explosive Damage"
        Me.chkPerksExplosiveDamage.UseVisualStyleBackColor = True
        '
        'chkPerksBulletDamage
        '
        Me.chkPerksBulletDamage.AutoSize = True
        Me.chkPerksBulletDamage.Location = New System.Drawing.Point(6, 111)
        Me.chkPerksBulletDamage.Name = "chkPerksBulletDamage"
        Me.chkPerksBulletDamage.Size = New System.Drawing.Size(95, 17)
        Me.chkPerksBulletDamage.TabIndex = 9
        Me.chkPerksBulletDamage.Text = "Bullet Damage"
        Me.chkPerksBulletDamage.UseVisualStyleBackColor = True
        '
        'chkPerksRof
        '
        Me.chkPerksRof.AutoSize = True
        Me.chkPerksRof.Location = New System.Drawing.Point(6, 19)
        Me.chkPerksRof.Name = "chkPerksRof"
        Me.chkPerksRof.Size = New System.Drawing.Size(48, 17)
        Me.chkPerksRof.TabIndex = 12
        Me.chkPerksRof.Text = "ROF"
        Me.chkPerksRof.UseVisualStyleBackColor = True
        '
        'chkPerksArmorVest
        '
        Me.chkPerksArmorVest.AutoSize = True
        Me.chkPerksArmorVest.Location = New System.Drawing.Point(6, 42)
        Me.chkPerksArmorVest.Name = "chkPerksArmorVest"
        Me.chkPerksArmorVest.Size = New System.Drawing.Size(77, 17)
        Me.chkPerksArmorVest.TabIndex = 15
        Me.chkPerksArmorVest.Text = "Armor Vest"
        Me.chkPerksArmorVest.UseVisualStyleBackColor = True
        '
        'gbPerks3
        '
        Me.gbPerks3.Controls.Add(Me.cmdPerks3Get)
        Me.gbPerks3.Controls.Add(Me.chkPerksPistolDeath)
        Me.gbPerks3.Controls.Add(Me.chkPerksQuieter)
        Me.gbPerks3.Controls.Add(Me.chkPerksHoldBreath)
        Me.gbPerks3.Controls.Add(Me.chkPerksBulletAccuracy)
        Me.gbPerks3.Controls.Add(Me.chkPerksLongerSprint)
        Me.gbPerks3.Controls.Add(Me.chkPerksParabolic)
        Me.gbPerks3.Controls.Add(Me.chkPerksGrenadePullDeath)
        Me.gbPerks3.Controls.Add(Me.chkPerksBulletPenetration)
        Me.gbPerks3.Location = New System.Drawing.Point(302, 208)
        Me.gbPerks3.Name = "gbPerks3"
        Me.gbPerks3.Size = New System.Drawing.Size(142, 233)
        Me.gbPerks3.TabIndex = 79
        Me.gbPerks3.TabStop = False
        Me.gbPerks3.Text = "Perks 3"
        '
        'cmdPerks3Get
        '
        Me.cmdPerks3Get.Location = New System.Drawing.Point(6, 204)
        Me.cmdPerks3Get.Name = "cmdPerks3Get"
        Me.cmdPerks3Get.Size = New System.Drawing.Size(103, 23)
        Me.cmdPerks3Get.TabIndex = 22
        Me.cmdPerks3Get.Text = "Get"
        Me.cmdPerks3Get.UseVisualStyleBackColor = True
        '
        'chkPerksPistolDeath
        '
        Me.chkPerksPistolDeath.AutoSize = True
        Me.chkPerksPistolDeath.Location = New System.Drawing.Point(6, 134)
        Me.chkPerksPistolDeath.Name = "chkPerksPistolDeath"
        Me.chkPerksPistolDeath.Size = New System.Drawing.Size(83, 17)
        Me.chkPerksPistolDeath.TabIndex = 7
        Me.chkPerksPistolDeath.Text = "Pistol Death"
        Me.chkPerksPistolDeath.UseVisualStyleBackColor = True
        '
        'chkPerksQuieter
        '
        Me.chkPerksQuieter.AutoSize = True
        Me.chkPerksQuieter.Location = New System.Drawing.Point(6, 19)
        Me.chkPerksQuieter.Name = "chkPerksQuieter"
        Me.chkPerksQuieter.Size = New System.Drawing.Size(60, 17)
        Me.chkPerksQuieter.TabIndex = 3
        Me.chkPerksQuieter.Text = "Quieter"
        Me.chkPerksQuieter.UseVisualStyleBackColor = True
        '
        'chkPerksHoldBreath
        '
        Me.chkPerksHoldBreath.AutoSize = True
        Me.chkPerksHoldBreath.Location = New System.Drawing.Point(6, 111)
        Me.chkPerksHoldBreath.Name = "chkPerksHoldBreath"
        Me.chkPerksHoldBreath.Size = New System.Drawing.Size(82, 17)
        Me.chkPerksHoldBreath.TabIndex = 2
        Me.chkPerksHoldBreath.Text = "Hold Breath"
        Me.chkPerksHoldBreath.UseVisualStyleBackColor = True
        '
        'chkPerksBulletAccuracy
        '
        Me.chkPerksBulletAccuracy.AutoSize = True
        Me.chkPerksBulletAccuracy.Location = New System.Drawing.Point(6, 180)
        Me.chkPerksBulletAccuracy.Name = "chkPerksBulletAccuracy"
        Me.chkPerksBulletAccuracy.Size = New System.Drawing.Size(100, 17)
        Me.chkPerksBulletAccuracy.TabIndex = 11
        Me.chkPerksBulletAccuracy.Text = "Bullet Accuracy"
        Me.chkPerksBulletAccuracy.UseVisualStyleBackColor = True
        '
        'chkPerksLongerSprint
        '
        Me.chkPerksLongerSprint.AutoSize = True
        Me.chkPerksLongerSprint.Location = New System.Drawing.Point(6, 88)
        Me.chkPerksLongerSprint.Name = "chkPerksLongerSprint"
        Me.chkPerksLongerSprint.Size = New System.Drawing.Size(89, 17)
        Me.chkPerksLongerSprint.TabIndex = 4
        Me.chkPerksLongerSprint.Text = "Longer Sprint"
        Me.chkPerksLongerSprint.UseVisualStyleBackColor = True
        '
        'chkPerksParabolic
        '
        Me.chkPerksParabolic.AutoSize = True
        Me.chkPerksParabolic.Location = New System.Drawing.Point(6, 65)
        Me.chkPerksParabolic.Name = "chkPerksParabolic"
        Me.chkPerksParabolic.Size = New System.Drawing.Size(70, 17)
        Me.chkPerksParabolic.TabIndex = 0
        Me.chkPerksParabolic.Text = "Parabolic"
        Me.chkPerksParabolic.UseVisualStyleBackColor = True
        '
        'chkPerksGrenadePullDeath
        '
        Me.chkPerksGrenadePullDeath.AutoSize = True
        Me.chkPerksGrenadePullDeath.Location = New System.Drawing.Point(6, 157)
        Me.chkPerksGrenadePullDeath.Name = "chkPerksGrenadePullDeath"
        Me.chkPerksGrenadePullDeath.Size = New System.Drawing.Size(119, 17)
        Me.chkPerksGrenadePullDeath.TabIndex = 8
        Me.chkPerksGrenadePullDeath.Text = "Grenade Pull Death"
        Me.chkPerksGrenadePullDeath.UseVisualStyleBackColor = True
        '
        'chkPerksBulletPenetration
        '
        Me.chkPerksBulletPenetration.AutoSize = True
        Me.chkPerksBulletPenetration.Location = New System.Drawing.Point(6, 42)
        Me.chkPerksBulletPenetration.Name = "chkPerksBulletPenetration"
        Me.chkPerksBulletPenetration.Size = New System.Drawing.Size(109, 17)
        Me.chkPerksBulletPenetration.TabIndex = 10
        Me.chkPerksBulletPenetration.Text = "Bullet Penetration"
        Me.chkPerksBulletPenetration.UseVisualStyleBackColor = True
        '
        'tpLoadout
        '
        Me.tpLoadout.Controls.Add(Me.gbLoadouts)
        Me.tpLoadout.Location = New System.Drawing.Point(4, 49)
        Me.tpLoadout.Name = "tpLoadout"
        Me.tpLoadout.Size = New System.Drawing.Size(768, 535)
        Me.tpLoadout.TabIndex = 12
        Me.tpLoadout.Text = "Loadouts"
        Me.tpLoadout.UseVisualStyleBackColor = True
        '
        'gbLoadouts
        '
        Me.gbLoadouts.Controls.Add(Me.lblModWareFare3)
        Me.gbLoadouts.Controls.Add(Me.gbloadoutAssaultClass)
        Me.gbLoadouts.Controls.Add(Me.gbLoadoutSniper)
        Me.gbLoadouts.Controls.Add(Me.gbLoadoutSpecOps)
        Me.gbLoadouts.Controls.Add(Me.chkLoRestartMap)
        Me.gbLoadouts.Controls.Add(Me.gbLoadoutHeavyGunner)
        Me.gbLoadouts.Controls.Add(Me.gbLoadoutDemolitions)
        Me.gbLoadouts.Location = New System.Drawing.Point(0, 0)
        Me.gbLoadouts.Name = "gbLoadouts"
        Me.gbLoadouts.Size = New System.Drawing.Size(768, 509)
        Me.gbLoadouts.TabIndex = 7
        Me.gbLoadouts.TabStop = False
        Me.gbLoadouts.Text = "Loadouts"
        '
        'lblModWareFare3
        '
        Me.lblModWareFare3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModWareFare3.Location = New System.Drawing.Point(491, 293)
        Me.lblModWareFare3.Name = "lblModWareFare3"
        Me.lblModWareFare3.Size = New System.Drawing.Size(212, 119)
        Me.lblModWareFare3.TabIndex = 81
        Me.lblModWareFare3.Text = "This feature requires the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modwarfare mod to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "installed o" & _
            "n your server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information on this mod" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be found on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RconMax" & _
            "(MW) website."
        Me.lblModWareFare3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.gbloadoutAssaultClass.Location = New System.Drawing.Point(6, 19)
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
        'gbLoadoutSniper
        '
        Me.gbLoadoutSniper.Controls.Add(Me.cmdLoSniperSet)
        Me.gbLoadoutSniper.Controls.Add(Me.cmdLoSniperGet)
        Me.gbLoadoutSniper.Controls.Add(Me.Label89)
        Me.gbLoadoutSniper.Controls.Add(Me.Label90)
        Me.gbLoadoutSniper.Controls.Add(Me.Label91)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperPerk3)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperPerk2)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperPerk1)
        Me.gbLoadoutSniper.Controls.Add(Me.Label92)
        Me.gbLoadoutSniper.Controls.Add(Me.Label93)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperSecAttch)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperSec)
        Me.gbLoadoutSniper.Controls.Add(Me.Label94)
        Me.gbLoadoutSniper.Controls.Add(Me.Label95)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperPrimAttach)
        Me.gbLoadoutSniper.Controls.Add(Me.cmbLoSniperPrim)
        Me.gbLoadoutSniper.Location = New System.Drawing.Point(6, 263)
        Me.gbLoadoutSniper.Name = "gbLoadoutSniper"
        Me.gbLoadoutSniper.Size = New System.Drawing.Size(222, 238)
        Me.gbLoadoutSniper.TabIndex = 4
        Me.gbLoadoutSniper.TabStop = False
        Me.gbLoadoutSniper.Text = "Sniper Class"
        '
        'cmdLoSniperSet
        '
        Me.cmdLoSniperSet.Location = New System.Drawing.Point(113, 209)
        Me.cmdLoSniperSet.Name = "cmdLoSniperSet"
        Me.cmdLoSniperSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoSniperSet.TabIndex = 47
        Me.cmdLoSniperSet.Text = "Set"
        Me.cmdLoSniperSet.UseVisualStyleBackColor = True
        '
        'cmdLoSniperGet
        '
        Me.cmdLoSniperGet.Location = New System.Drawing.Point(6, 209)
        Me.cmdLoSniperGet.Name = "cmdLoSniperGet"
        Me.cmdLoSniperGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoSniperGet.TabIndex = 46
        Me.cmdLoSniperGet.Text = "Get"
        Me.cmdLoSniperGet.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(29, 185)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(41, 13)
        Me.Label89.TabIndex = 45
        Me.Label89.Text = "Perk 3:"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(29, 158)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(41, 13)
        Me.Label90.TabIndex = 44
        Me.Label90.Text = "Perk 2:"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(29, 131)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(41, 13)
        Me.Label91.TabIndex = 43
        Me.Label91.Text = "Perk 1:"
        '
        'cmbLoSniperPerk3
        '
        Me.cmbLoSniperPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperPerk3.FormattingEnabled = True
        Me.cmbLoSniperPerk3.Location = New System.Drawing.Point(76, 182)
        Me.cmbLoSniperPerk3.Name = "cmbLoSniperPerk3"
        Me.cmbLoSniperPerk3.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperPerk3.TabIndex = 42
        '
        'cmbLoSniperPerk2
        '
        Me.cmbLoSniperPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperPerk2.FormattingEnabled = True
        Me.cmbLoSniperPerk2.Location = New System.Drawing.Point(76, 155)
        Me.cmbLoSniperPerk2.Name = "cmbLoSniperPerk2"
        Me.cmbLoSniperPerk2.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperPerk2.TabIndex = 41
        '
        'cmbLoSniperPerk1
        '
        Me.cmbLoSniperPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperPerk1.FormattingEnabled = True
        Me.cmbLoSniperPerk1.Location = New System.Drawing.Point(76, 128)
        Me.cmbLoSniperPerk1.Name = "cmbLoSniperPerk1"
        Me.cmbLoSniperPerk1.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperPerk1.TabIndex = 40
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(6, 104)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(64, 13)
        Me.Label92.TabIndex = 39
        Me.Label92.Text = "Attachment:"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(9, 77)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(61, 13)
        Me.Label93.TabIndex = 38
        Me.Label93.Text = "Secondary:"
        '
        'cmbLoSniperSecAttch
        '
        Me.cmbLoSniperSecAttch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperSecAttch.FormattingEnabled = True
        Me.cmbLoSniperSecAttch.Location = New System.Drawing.Point(76, 101)
        Me.cmbLoSniperSecAttch.Name = "cmbLoSniperSecAttch"
        Me.cmbLoSniperSecAttch.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperSecAttch.TabIndex = 37
        '
        'cmbLoSniperSec
        '
        Me.cmbLoSniperSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperSec.FormattingEnabled = True
        Me.cmbLoSniperSec.Location = New System.Drawing.Point(76, 74)
        Me.cmbLoSniperSec.Name = "cmbLoSniperSec"
        Me.cmbLoSniperSec.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperSec.TabIndex = 36
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 50)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(64, 13)
        Me.Label94.TabIndex = 35
        Me.Label94.Text = "Attachment:"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(26, 23)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(44, 13)
        Me.Label95.TabIndex = 34
        Me.Label95.Text = "Primary:"
        '
        'cmbLoSniperPrimAttach
        '
        Me.cmbLoSniperPrimAttach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperPrimAttach.FormattingEnabled = True
        Me.cmbLoSniperPrimAttach.Location = New System.Drawing.Point(76, 47)
        Me.cmbLoSniperPrimAttach.Name = "cmbLoSniperPrimAttach"
        Me.cmbLoSniperPrimAttach.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperPrimAttach.TabIndex = 33
        '
        'cmbLoSniperPrim
        '
        Me.cmbLoSniperPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSniperPrim.FormattingEnabled = True
        Me.cmbLoSniperPrim.Location = New System.Drawing.Point(76, 20)
        Me.cmbLoSniperPrim.Name = "cmbLoSniperPrim"
        Me.cmbLoSniperPrim.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSniperPrim.TabIndex = 32
        '
        'gbLoadoutSpecOps
        '
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmdLoSpecOpsSet)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmdLoSpecOpsGet)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label73)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label72)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label71)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsPerk3)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsPerk2)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsPerk1)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label69)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label70)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsSecAttch)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsSec)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label68)
        Me.gbLoadoutSpecOps.Controls.Add(Me.Label67)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsPrimAttach)
        Me.gbLoadoutSpecOps.Controls.Add(Me.cmbLoSpecOpsPrim)
        Me.gbLoadoutSpecOps.Location = New System.Drawing.Point(234, 19)
        Me.gbLoadoutSpecOps.Name = "gbLoadoutSpecOps"
        Me.gbLoadoutSpecOps.Size = New System.Drawing.Size(222, 238)
        Me.gbLoadoutSpecOps.TabIndex = 1
        Me.gbLoadoutSpecOps.TabStop = False
        Me.gbLoadoutSpecOps.Text = "Spec Ops Class"
        '
        'cmdLoSpecOpsSet
        '
        Me.cmdLoSpecOpsSet.Location = New System.Drawing.Point(113, 208)
        Me.cmdLoSpecOpsSet.Name = "cmdLoSpecOpsSet"
        Me.cmdLoSpecOpsSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoSpecOpsSet.TabIndex = 15
        Me.cmdLoSpecOpsSet.Text = "Set"
        Me.cmdLoSpecOpsSet.UseVisualStyleBackColor = True
        '
        'cmdLoSpecOpsGet
        '
        Me.cmdLoSpecOpsGet.Location = New System.Drawing.Point(6, 208)
        Me.cmdLoSpecOpsGet.Name = "cmdLoSpecOpsGet"
        Me.cmdLoSpecOpsGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoSpecOpsGet.TabIndex = 14
        Me.cmdLoSpecOpsGet.Text = "Get"
        Me.cmdLoSpecOpsGet.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(29, 184)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(41, 13)
        Me.Label73.TabIndex = 13
        Me.Label73.Text = "Perk 3:"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(29, 157)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(41, 13)
        Me.Label72.TabIndex = 12
        Me.Label72.Text = "Perk 2:"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(29, 130)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 13)
        Me.Label71.TabIndex = 11
        Me.Label71.Text = "Perk 1:"
        '
        'cmbLoSpecOpsPerk3
        '
        Me.cmbLoSpecOpsPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsPerk3.FormattingEnabled = True
        Me.cmbLoSpecOpsPerk3.Location = New System.Drawing.Point(76, 181)
        Me.cmbLoSpecOpsPerk3.Name = "cmbLoSpecOpsPerk3"
        Me.cmbLoSpecOpsPerk3.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsPerk3.TabIndex = 10
        '
        'cmbLoSpecOpsPerk2
        '
        Me.cmbLoSpecOpsPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsPerk2.FormattingEnabled = True
        Me.cmbLoSpecOpsPerk2.Location = New System.Drawing.Point(76, 154)
        Me.cmbLoSpecOpsPerk2.Name = "cmbLoSpecOpsPerk2"
        Me.cmbLoSpecOpsPerk2.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoSpecOpsPerk2.TabIndex = 9
        '
        'cmbLoSpecOpsPerk1
        '
        Me.cmbLoSpecOpsPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoSpecOpsPerk1.FormattingEnabled = True
        Me.cmbLoSpecOpsPerk1.Location = New System.Drawing.Point(76, 127)
        Me.cmbLoSpecOpsPerk1.Name = "cmbLoSpecOpsPerk1"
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
        'chkLoRestartMap
        '
        Me.chkLoRestartMap.AutoSize = True
        Me.chkLoRestartMap.Checked = True
        Me.chkLoRestartMap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLoRestartMap.Location = New System.Drawing.Point(462, 263)
        Me.chkLoRestartMap.Name = "chkLoRestartMap"
        Me.chkLoRestartMap.Size = New System.Drawing.Size(84, 17)
        Me.chkLoRestartMap.TabIndex = 6
        Me.chkLoRestartMap.Text = "Restart Map"
        Me.chkLoRestartMap.UseVisualStyleBackColor = True
        '
        'gbLoadoutHeavyGunner
        '
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmdLoHeavyGunnerSet)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmdLoHeavyGunnerGet)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label96)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label97)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label98)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerPerk3)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerPerk2)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerPerk1)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label99)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label100)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerSecAttch)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerSec)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label101)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.Label102)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerPrimAttach)
        Me.gbLoadoutHeavyGunner.Controls.Add(Me.cmbLoHeavyGunnerPrim)
        Me.gbLoadoutHeavyGunner.Location = New System.Drawing.Point(234, 263)
        Me.gbLoadoutHeavyGunner.Name = "gbLoadoutHeavyGunner"
        Me.gbLoadoutHeavyGunner.Size = New System.Drawing.Size(222, 238)
        Me.gbLoadoutHeavyGunner.TabIndex = 2
        Me.gbLoadoutHeavyGunner.TabStop = False
        Me.gbLoadoutHeavyGunner.Text = "Heavy Gunner Class"
        '
        'cmdLoHeavyGunnerSet
        '
        Me.cmdLoHeavyGunnerSet.Location = New System.Drawing.Point(113, 209)
        Me.cmdLoHeavyGunnerSet.Name = "cmdLoHeavyGunnerSet"
        Me.cmdLoHeavyGunnerSet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoHeavyGunnerSet.TabIndex = 47
        Me.cmdLoHeavyGunnerSet.Text = "Set"
        Me.cmdLoHeavyGunnerSet.UseVisualStyleBackColor = True
        '
        'cmdLoHeavyGunnerGet
        '
        Me.cmdLoHeavyGunnerGet.Location = New System.Drawing.Point(6, 209)
        Me.cmdLoHeavyGunnerGet.Name = "cmdLoHeavyGunnerGet"
        Me.cmdLoHeavyGunnerGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdLoHeavyGunnerGet.TabIndex = 46
        Me.cmdLoHeavyGunnerGet.Text = "Get"
        Me.cmdLoHeavyGunnerGet.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(29, 185)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(41, 13)
        Me.Label96.TabIndex = 45
        Me.Label96.Text = "Perk 3:"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(29, 158)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(41, 13)
        Me.Label97.TabIndex = 44
        Me.Label97.Text = "Perk 2:"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(29, 131)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(41, 13)
        Me.Label98.TabIndex = 43
        Me.Label98.Text = "Perk 1:"
        '
        'cmbLoHeavyGunnerPerk3
        '
        Me.cmbLoHeavyGunnerPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerPerk3.FormattingEnabled = True
        Me.cmbLoHeavyGunnerPerk3.Location = New System.Drawing.Point(76, 182)
        Me.cmbLoHeavyGunnerPerk3.Name = "cmbLoHeavyGunnerPerk3"
        Me.cmbLoHeavyGunnerPerk3.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerPerk3.TabIndex = 42
        '
        'cmbLoHeavyGunnerPerk2
        '
        Me.cmbLoHeavyGunnerPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerPerk2.FormattingEnabled = True
        Me.cmbLoHeavyGunnerPerk2.Location = New System.Drawing.Point(76, 155)
        Me.cmbLoHeavyGunnerPerk2.Name = "cmbLoHeavyGunnerPerk2"
        Me.cmbLoHeavyGunnerPerk2.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerPerk2.TabIndex = 41
        '
        'cmbLoHeavyGunnerPerk1
        '
        Me.cmbLoHeavyGunnerPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerPerk1.FormattingEnabled = True
        Me.cmbLoHeavyGunnerPerk1.Location = New System.Drawing.Point(76, 128)
        Me.cmbLoHeavyGunnerPerk1.Name = "cmbLoHeavyGunnerPerk1"
        Me.cmbLoHeavyGunnerPerk1.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerPerk1.TabIndex = 40
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 104)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(64, 13)
        Me.Label99.TabIndex = 39
        Me.Label99.Text = "Attachment:"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(9, 77)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(61, 13)
        Me.Label100.TabIndex = 38
        Me.Label100.Text = "Secondary:"
        '
        'cmbLoHeavyGunnerSecAttch
        '
        Me.cmbLoHeavyGunnerSecAttch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerSecAttch.FormattingEnabled = True
        Me.cmbLoHeavyGunnerSecAttch.Location = New System.Drawing.Point(76, 101)
        Me.cmbLoHeavyGunnerSecAttch.Name = "cmbLoHeavyGunnerSecAttch"
        Me.cmbLoHeavyGunnerSecAttch.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerSecAttch.TabIndex = 37
        '
        'cmbLoHeavyGunnerSec
        '
        Me.cmbLoHeavyGunnerSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerSec.FormattingEnabled = True
        Me.cmbLoHeavyGunnerSec.Location = New System.Drawing.Point(76, 74)
        Me.cmbLoHeavyGunnerSec.Name = "cmbLoHeavyGunnerSec"
        Me.cmbLoHeavyGunnerSec.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerSec.TabIndex = 36
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 50)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(64, 13)
        Me.Label101.TabIndex = 35
        Me.Label101.Text = "Attachment:"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(26, 23)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(44, 13)
        Me.Label102.TabIndex = 34
        Me.Label102.Text = "Primary:"
        '
        'cmbLoHeavyGunnerPrimAttach
        '
        Me.cmbLoHeavyGunnerPrimAttach.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerPrimAttach.FormattingEnabled = True
        Me.cmbLoHeavyGunnerPrimAttach.Location = New System.Drawing.Point(76, 47)
        Me.cmbLoHeavyGunnerPrimAttach.Name = "cmbLoHeavyGunnerPrimAttach"
        Me.cmbLoHeavyGunnerPrimAttach.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerPrimAttach.TabIndex = 33
        '
        'cmbLoHeavyGunnerPrim
        '
        Me.cmbLoHeavyGunnerPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoHeavyGunnerPrim.FormattingEnabled = True
        Me.cmbLoHeavyGunnerPrim.Location = New System.Drawing.Point(76, 20)
        Me.cmbLoHeavyGunnerPrim.Name = "cmbLoHeavyGunnerPrim"
        Me.cmbLoHeavyGunnerPrim.Size = New System.Drawing.Size(121, 21)
        Me.cmbLoHeavyGunnerPrim.TabIndex = 32
        '
        'gbLoadoutDemolitions
        '
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmdLoDemolitionsSet)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmdLoDemolitionsGet)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label82)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label83)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label84)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsPerk3)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsPerk2)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsPerk1)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label85)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label86)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsSecAttch)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsSec)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label87)
        Me.gbLoadoutDemolitions.Controls.Add(Me.Label88)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsPrimAttach)
        Me.gbLoadoutDemolitions.Controls.Add(Me.cmbLoDemolitionsPrim)
        Me.gbLoadoutDemolitions.Location = New System.Drawing.Point(462, 19)
        Me.gbLoadoutDemolitions.Name = "gbLoadoutDemolitions"
        Me.gbLoadoutDemolitions.Size = New System.Drawing.Size(222, 238)
        Me.gbLoadoutDemolitions.TabIndex = 3
        Me.gbLoadoutDemolitions.TabStop = False
        Me.gbLoadoutDemolitions.Text = "Demolitions Class"
    End Sub

End Class
