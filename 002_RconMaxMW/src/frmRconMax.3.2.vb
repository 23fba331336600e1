Imports System.Net.Sockets
Imports System.IO.Stream
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Media

Partial Public Class frmRconMax
    Inherits System.Windows.Forms.Form

    '!-----------------------------------------------------------------------------
    '! frmRconMax.vb - All Forms functions for Rcon Max MW Application
    '! 
    '! Use: Controls the Game Server VIA RCON commands 
    '!------------------------------------------------------------------------------

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'chkPerksPistolDeath
        '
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
        'gbPerks2
        '
        Me.gbPerks2.Controls.Add(Me.cmdPerks2Get)
        Me.gbPerks2.Controls.Add(Me.chkPerksGpsJammer)
        Me.gbPerks2.Controls.Add(Me.chkPerksFastReload)
        Me.gbPerks2.Controls.Add(Me.chkPerksExplosiveDamage)
        Me.gbPerks2.Controls.Add(Me.chkPerksBulletDamage)
        Me.gbPerks2.Controls.Add(Me.chkPerksRof)
        Me.gbPerks2.Controls.Add(Me.chkPerksArmorVest)
        Me.gbPerks2.Location = New System.Drawing.Point(151, 192)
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
        Me.gbPerks1.Location = New System.Drawing.Point(3, 192)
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
        'gbClassLimits
        '
        Me.gbClassLimits.Controls.Add(Me.cmdClassLimitsGet)
        Me.gbClassLimits.Controls.Add(Me.Label55)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitSniper)
        Me.gbClassLimits.Controls.Add(Me.Label48)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitDemolitions)
        Me.gbClassLimits.Controls.Add(Me.Label42)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitHeavyGunner)
        Me.gbClassLimits.Controls.Add(Me.Label41)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitSpecOps)
        Me.gbClassLimits.Controls.Add(Me.Label7)
        Me.gbClassLimits.Controls.Add(Me.txtClassLimitAssault)
        Me.gbClassLimits.Location = New System.Drawing.Point(3, 3)
        Me.gbClassLimits.Name = "gbClassLimits"
        Me.gbClassLimits.Size = New System.Drawing.Size(134, 183)
        Me.gbClassLimits.TabIndex = 76
        Me.gbClassLimits.TabStop = False
        Me.gbClassLimits.Text = "Class Limits"
        '
        'cmdClassLimitsGet
        '
        Me.cmdClassLimitsGet.Location = New System.Drawing.Point(6, 154)
        Me.cmdClassLimitsGet.Name = "cmdClassLimitsGet"
        Me.cmdClassLimitsGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassLimitsGet.TabIndex = 20
        Me.cmdClassLimitsGet.Text = "Get"
        Me.cmdClassLimitsGet.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(48, 126)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 13)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "Sniper:"
        '
        'txtClassLimitSniper
        '
        Me.txtClassLimitSniper.Location = New System.Drawing.Point(94, 123)
        Me.txtClassLimitSniper.MaxLength = 2
        Me.txtClassLimitSniper.Name = "txtClassLimitSniper"
        Me.txtClassLimitSniper.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitSniper.TabIndex = 8
        Me.txtClassLimitSniper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(24, 100)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 13)
        Me.Label48.TabIndex = 7
        Me.Label48.Text = "Demolitions:"
        '
        'txtClassLimitDemolitions
        '
        Me.txtClassLimitDemolitions.Location = New System.Drawing.Point(94, 97)
        Me.txtClassLimitDemolitions.MaxLength = 2
        Me.txtClassLimitDemolitions.Name = "txtClassLimitDemolitions"
        Me.txtClassLimitDemolitions.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitDemolitions.TabIndex = 6
        Me.txtClassLimitDemolitions.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(9, 74)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Heavy Gunner:"
        '
        'txtClassLimitHeavyGunner
        '
        Me.txtClassLimitHeavyGunner.Location = New System.Drawing.Point(94, 71)
        Me.txtClassLimitHeavyGunner.MaxLength = 2
        Me.txtClassLimitHeavyGunner.Name = "txtClassLimitHeavyGunner"
        Me.txtClassLimitHeavyGunner.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitHeavyGunner.TabIndex = 4
        Me.txtClassLimitHeavyGunner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(31, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Spec Ops:"
        '
        'txtClassLimitSpecOps
        '
        Me.txtClassLimitSpecOps.Location = New System.Drawing.Point(94, 45)
        Me.txtClassLimitSpecOps.MaxLength = 2
        Me.txtClassLimitSpecOps.Name = "txtClassLimitSpecOps"
        Me.txtClassLimitSpecOps.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitSpecOps.TabIndex = 2
        Me.txtClassLimitSpecOps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(44, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Assault:"
        '
        'txtClassLimitAssault
        '
        Me.txtClassLimitAssault.Location = New System.Drawing.Point(94, 19)
        Me.txtClassLimitAssault.MaxLength = 2
        Me.txtClassLimitAssault.Name = "txtClassLimitAssault"
        Me.txtClassLimitAssault.Size = New System.Drawing.Size(27, 20)
        Me.txtClassLimitAssault.TabIndex = 0
        Me.txtClassLimitAssault.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbClassDropWeapons
        '
        Me.gbClassDropWeapons.Controls.Add(Me.cmdClassDropWeaponsGet)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponSniper)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponDemolitions)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponHeavyGunner)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponSpecOps)
        Me.gbClassDropWeapons.Controls.Add(Me.chkClassDropWeaponAssault)
        Me.gbClassDropWeapons.Location = New System.Drawing.Point(143, 3)
        Me.gbClassDropWeapons.Name = "gbClassDropWeapons"
        Me.gbClassDropWeapons.Size = New System.Drawing.Size(134, 183)
        Me.gbClassDropWeapons.TabIndex = 10
        Me.gbClassDropWeapons.TabStop = False
        Me.gbClassDropWeapons.Text = "Class Drop Weapons"
        '
        'cmdClassDropWeaponsGet
        '
        Me.cmdClassDropWeaponsGet.Location = New System.Drawing.Point(6, 154)
        Me.cmdClassDropWeaponsGet.Name = "cmdClassDropWeaponsGet"
        Me.cmdClassDropWeaponsGet.Size = New System.Drawing.Size(103, 23)
        Me.cmdClassDropWeaponsGet.TabIndex = 20
        Me.cmdClassDropWeaponsGet.Text = "Get"
        Me.cmdClassDropWeaponsGet.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponSniper
        '
        Me.chkClassDropWeaponSniper.AutoSize = True
        Me.chkClassDropWeaponSniper.Location = New System.Drawing.Point(6, 111)
        Me.chkClassDropWeaponSniper.Name = "chkClassDropWeaponSniper"
        Me.chkClassDropWeaponSniper.Size = New System.Drawing.Size(56, 17)
        Me.chkClassDropWeaponSniper.TabIndex = 14
        Me.chkClassDropWeaponSniper.Text = "Sniper"
        Me.chkClassDropWeaponSniper.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponDemolitions
        '
        Me.chkClassDropWeaponDemolitions.AutoSize = True
        Me.chkClassDropWeaponDemolitions.Location = New System.Drawing.Point(6, 88)
        Me.chkClassDropWeaponDemolitions.Name = "chkClassDropWeaponDemolitions"
        Me.chkClassDropWeaponDemolitions.Size = New System.Drawing.Size(80, 17)
        Me.chkClassDropWeaponDemolitions.TabIndex = 13
        Me.chkClassDropWeaponDemolitions.Text = "Demolitions"
        Me.chkClassDropWeaponDemolitions.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponHeavyGunner
        '
        Me.chkClassDropWeaponHeavyGunner.AutoSize = True
        Me.chkClassDropWeaponHeavyGunner.Location = New System.Drawing.Point(6, 65)
        Me.chkClassDropWeaponHeavyGunner.Name = "chkClassDropWeaponHeavyGunner"
        Me.chkClassDropWeaponHeavyGunner.Size = New System.Drawing.Size(95, 17)
        Me.chkClassDropWeaponHeavyGunner.TabIndex = 12
        Me.chkClassDropWeaponHeavyGunner.Text = "Heavy Gunner"
        Me.chkClassDropWeaponHeavyGunner.UseVisualStyleBackColor = True
        '
        'chkClassDropWeaponSpecOps
        '
        Me.chkClassDropWeaponSpecOps.AutoSize = True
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
        'tpLoadout
        '
        Me.tpLoadout.Controls.Add(Me.gbLoadoutSniper)
        Me.tpLoadout.Controls.Add(Me.chkLoRestartMap)
        Me.tpLoadout.Controls.Add(Me.gbLoadoutDemolitions)
        Me.tpLoadout.Controls.Add(Me.gbLoadoutHeavyGunner)
        Me.tpLoadout.Controls.Add(Me.gbLoadoutSpecOps)
        Me.tpLoadout.Controls.Add(Me.gbloadoutAssaultClass)
        Me.tpLoadout.Location = New System.Drawing.Point(4, 22)
        Me.tpLoadout.Name = "tpLoadout"
        Me.tpLoadout.Size = New System.Drawing.Size(762, 497)
        Me.tpLoadout.TabIndex = 12
        Me.tpLoadout.Text = "Loadouts"
        Me.tpLoadout.UseVisualStyleBackColor = True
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
        Me.gbLoadoutSniper.Location = New System.Drawing.Point(3, 247)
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
        'chkLoRestartMap
        '
        Me.chkLoRestartMap.AutoSize = True
        Me.chkLoRestartMap.Checked = True
        Me.chkLoRestartMap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLoRestartMap.Location = New System.Drawing.Point(459, 247)
        Me.chkLoRestartMap.Name = "chkLoRestartMap"
        Me.chkLoRestartMap.Size = New System.Drawing.Size(84, 17)
        Me.chkLoRestartMap.TabIndex = 6
        Me.chkLoRestartMap.Text = "Restart Map"
        Me.chkLoRestartMap.UseVisualStyleBackColor = True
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
        Me.gbLoadoutDemolitions.Location = New System.Drawing.Point(459, 3)
        Me.gbLoadoutDemolitions.Name = "gbLoadoutDemolitions"
        Me.gbLoadoutDemolitions.Size = New System.Drawing.Size(222, 238)
        Me.gbLoadoutDemolitions.TabIndex = 3
        Me.gbLoadoutDemolitions.TabStop = False
        Me.gbLoadoutDemolitions.Text = "Demolitions Class"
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
        Me.gbLoadoutHeavyGunner.Location = New System.Drawing.Point(231, 247)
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
        Me.gbLoadoutSpecOps.Location = New System.Drawing.Point(231, 3)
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
    End Sub
End Class
