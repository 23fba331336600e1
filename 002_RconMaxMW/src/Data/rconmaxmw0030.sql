-- The data file rconmaxmw0030.max as SQL text. The build turns it into a SQLite file of that name:
--   sqlite3 -bail rconmaxmw0030.max < Data/rconmaxmw0030.sql
-- Names that the code compares as Jet did (case-insensitive) are declared COLLATE NOCASE.

-- The name the data file gives itself; Get_System_Parameters reads it into sDBverCheck, and the
-- start stops unless it is 'rconmaxmw0030.max'.
CREATE TABLE SystemParameters (
    DBVersion TEXT NOT NULL
);
INSERT INTO SystemParameters (DBVersion) VALUES ('rconmaxmw0030.max');

-- The languages listed in cbLanguageSelect. Each name is also a column of MaxLanguageData.
CREATE TABLE Languages (
    LanguageName TEXT COLLATE NOCASE PRIMARY KEY
);
INSERT INTO Languages (LanguageName) VALUES ('English');
INSERT INTO Languages (LanguageName) VALUES ('French');

-- Captions and tooltips, one column per language. ItemType is 'tooltip' or 'control'; formname is
-- the form the control is on. "<CR>" in a text is a line break. A NULL text leaves the control
-- as it is. The code adds ":" to label captions itself.
CREATE TABLE MaxLanguageData (
    ItemName TEXT COLLATE NOCASE NOT NULL,
    ItemType TEXT COLLATE NOCASE NOT NULL,
    formname TEXT COLLATE NOCASE NOT NULL,
    [English] TEXT,
    [French] TEXT
);
INSERT INTO MaxLanguageData VALUES ('tpConnect', 'control', 'frmRconMax', 'Connect', 'Connexion');
INSERT INTO MaxLanguageData VALUES ('tpServerGeneral', 'control', 'frmRconMax', 'Server General', 'Serveur général');
INSERT INTO MaxLanguageData VALUES ('tpServerOther', 'control', 'frmRconMax', 'Server Other', 'Serveur divers');
INSERT INTO MaxLanguageData VALUES ('tpMaps', 'control', 'frmRconMax', 'Maps', 'Cartes');
INSERT INTO MaxLanguageData VALUES ('tpGameMode', 'control', 'frmRconMax', 'Game Mode', 'Mode de jeu');
INSERT INTO MaxLanguageData VALUES ('tpPlayers', 'control', 'frmRconMax', 'Players', 'Joueurs');
INSERT INTO MaxLanguageData VALUES ('tpMessages', 'control', 'frmRconMax', 'Messages', 'Messages');
INSERT INTO MaxLanguageData VALUES ('tpClassPerk', 'control', 'frmRconMax', 'Classes / Perks', 'Classes / Atouts');
INSERT INTO MaxLanguageData VALUES ('tpLoadout', 'control', 'frmRconMax', 'Loadouts', 'Équipements');
INSERT INTO MaxLanguageData VALUES ('tpWeapons', 'control', 'frmRconMax', 'Weapons', 'Armes');
INSERT INTO MaxLanguageData VALUES ('tpPBucon', 'control', 'frmRconMax', 'LCM', 'LCM');
INSERT INTO MaxLanguageData VALUES ('tpRemoteAdmin', 'control', 'frmRconMax', 'Remote Admin', 'Admin à distance');
INSERT INTO MaxLanguageData VALUES ('tpFtp', 'control', 'frmRconMax', 'FTP', 'FTP');
INSERT INTO MaxLanguageData VALUES ('tpSettings', 'control', 'frmRconMax', 'Settings', 'Paramètres');
INSERT INTO MaxLanguageData VALUES ('tpMyCP', 'control', 'frmRconMax', 'My CP', 'Mon CP');
INSERT INTO MaxLanguageData VALUES ('tpSystem', 'control', 'frmRconMax', 'System', 'Système');
INSERT INTO MaxLanguageData VALUES ('menuFile', 'control', 'frmRconMax', 'File', 'Fichier');
INSERT INTO MaxLanguageData VALUES ('menuExit', 'control', 'frmRconMax', 'Exit', 'Quitter');
INSERT INTO MaxLanguageData VALUES ('meneHelp', 'control', 'frmRconMax', 'Help', 'Aide');
INSERT INTO MaxLanguageData VALUES ('gbLanguage', 'control', 'frmRconMax', 'Language', 'Langue');
INSERT INTO MaxLanguageData VALUES ('gbDatabase', 'control', 'frmRconMax', 'Data File', 'Fichier de données');
INSERT INTO MaxLanguageData VALUES ('cmdCompactDB', 'control', 'frmRconMax', 'Compact', 'Compacter');
INSERT INTO MaxLanguageData VALUES ('cmdConnect', 'control', 'frmRconMax', 'Connect', 'Connecter');
INSERT INTO MaxLanguageData VALUES ('gbSendCommand', 'control', 'frmRconMax', 'Send Command', 'Envoyer une commande');
INSERT INTO MaxLanguageData VALUES ('cmdSendCommand', 'control', 'frmRconMax', 'Send', 'Envoyer');
INSERT INTO MaxLanguageData VALUES ('lblConnectServerName', 'control', 'frmRconMax', 'Name', 'Nom');
INSERT INTO MaxLanguageData VALUES ('lblConnectRconPassword', 'control', 'frmRconMax', 'Rcon Password', 'Mot de passe rcon');
INSERT INTO MaxLanguageData VALUES ('lblServerResponse', 'control', 'frmRconMax', 'Server Response', 'Réponse du serveur');
INSERT INTO MaxLanguageData VALUES ('cbLanguageSelect', 'tooltip', 'frmRconMax', 'The language of RconMax(MW)', 'La langue de RconMax(MW)');
INSERT INTO MaxLanguageData VALUES ('lstMessagesGroups', 'tooltip', 'frmRconMax', 'Message groups<CR>Select a group to show its messages', 'Groupes de messages<CR>Choisir un groupe pour voir ses messages');
INSERT INTO MaxLanguageData VALUES ('cmdCompactDB', 'tooltip', 'frmRconMax', 'Compact the data file', 'Compacter le fichier de données');
INSERT INTO MaxLanguageData VALUES ('tpBwWordLists', 'control', 'frmBannedWords', 'Word Lists', 'Listes de mots');
INSERT INTO MaxLanguageData VALUES ('tpBwSettings', 'control', 'frmBannedWords', 'Settings', 'Paramètres');

-- Message groups and their messages (Messages tab). GroupID keeps the order the groups were added.
CREATE TABLE MessageGroups (
    GroupID INTEGER PRIMARY KEY,
    GroupName TEXT COLLATE NOCASE NOT NULL UNIQUE
);
CREATE TABLE Messages (
    GroupName TEXT COLLATE NOCASE NOT NULL,
    Position INTEGER NOT NULL,
    MessageText TEXT NOT NULL
);
INSERT INTO MessageGroups (GroupName) VALUES ('General');
INSERT INTO Messages VALUES ('General', 0, 'Welcome to the server, play fair and have fun');
INSERT INTO Messages VALUES ('General', 1, 'No camping and no spawn killing');
INSERT INTO Messages VALUES ('General', 2, 'Respect the admins and the other players');

-- The eight canned messages of the Players tab: button caption and message (sPlayerMsg(n - 1, 0)
-- and sPlayerMsg(n - 1, 1) for button n).
CREATE TABLE PlayerMessages (
    ButtonNo INTEGER PRIMARY KEY,
    ButtonText TEXT NOT NULL DEFAULT '',
    MessageText TEXT NOT NULL DEFAULT ''
);
INSERT INTO PlayerMessages VALUES (1, 'Welcome', 'Welcome to the server, play fair and have fun');
INSERT INTO PlayerMessages VALUES (2, 'Camping', 'No camping please');
INSERT INTO PlayerMessages VALUES (3, 'Language', 'Please watch your language');
INSERT INTO PlayerMessages VALUES (4, 'Team Kill', 'No team killing');
INSERT INTO PlayerMessages VALUES (5, 'Spawn Kill', 'No spawn killing');
INSERT INTO PlayerMessages VALUES (6, 'Glitching', 'No glitching or map exploits');
INSERT INTO PlayerMessages VALUES (7, 'Ping', 'Your ping is too high for this server');
INSERT INTO PlayerMessages VALUES (8, 'Last Warning', 'Last warning, next time you will be kicked');

-- Ping samples of the players on the server, one row each time the player list is processed.
CREATE TABLE PlayerAveragePing (
    ProcessTime TEXT,
    PlayerNumber TEXT,
    GUID TEXT,
    PlayerName TEXT COLLATE NOCASE,
    PlayerPing TEXT
);

-- The default config files that Create_Default_Config_Files writes: server.cfg,
-- playercontrol.cfg and weaponcontrol.cfg.
CREATE TABLE ConfigFileData (
    FileType TEXT COLLATE NOCASE PRIMARY KEY,
    FileData TEXT NOT NULL
);
INSERT INTO ConfigFileData VALUES ('server', '//RconMax(MW) Default Server Config File

//Passwords
set rcon_password              ""
set sv_privatePassword         ""
set g_password                 ""

//Log Settings
set g_logsync                  "2"
set logfile                    "1"
set g_log                      "games_mp.log"

//Server Information
set sv_hostname                "RconMax(MW) Server"
set sv_maxclients              "24"
set sv_privateClients          "0"
set sv_punkbuster              "1"
set sv_allowdownload           "1"

//Game Settings
set scr_game_allowkillcam      "1"
set scr_team_fftype            "0"
set scr_teambalance            "1"
set scr_war_scorelimit         "750"
set scr_war_timelimit          "10"
set g_gametype                 "war"
set sv_mapRotation             "gametype war map mp_crash gametype war map mp_backlot gametype war map mp_strike"

wait
exec playercontrol.cfg
wait
exec weaponcontrol.cfg');
INSERT INTO ConfigFileData VALUES ('playercontrol', '//RconMax(MW) Default Player Control Config File

//The Number Of Players Which Can Choose Each Class
set class_assault_limit                      "64"
set class_specops_limit                      "64"
set class_heavygunner_limit                  "64"
set class_demolitions_limit                  "64"
set class_sniper_limit                       "64"

//Perks
set perk_allow_specialty_pistoldeath         "1"
set perk_allow_specialty_grenadepulldeath    "1"
set perk_allow_c4_mp                         "1"
set perk_allow_claymore_mp                   "1"
set perk_allow_rpg_mp                        "1"');
INSERT INTO ConfigFileData VALUES ('weaponcontrol', '//RconMax(MW) Default Weapon Control Config File

//Enables Dropping Of Weapons By Classes
set class_assault_allowdrop        1
set class_specops_allowdrop        1
set class_heavygunner_allowdrop    1
set class_demolitions_allowdrop    1
set class_sniper_allowdrop         1

//Grenades
set weap_allow_frag_grenade        1
set weap_allow_concussion_grenade  1
set weap_allow_flash_grenade       1
set weap_allow_smoke_grenade       1');
