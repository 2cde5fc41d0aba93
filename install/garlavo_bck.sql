-- Schema of the suite's SQLite database (SettingsPath\SQLITE\garlaVo), run whole by
-- mainModule.Create3dSNMP_DB at first run and on reset. Each part adds the tables it uses.

-- SNMP credential sets (012 SNMPSecuritySettings, 003 SNMPCredForm/Add_Cred; read by every SNMP tool's
-- SetSNMP). Column order is the VALUES order of Add_Cred; key null on insert numbers the row.
CREATE TABLE IF NOT EXISTS credentials (
  "Credential" TEXT, "Type" TEXT, "Context" TEXT, "Username" TEXT,
  "authentication type" TEXT, "encryption type" TEXT, "authentication key" TEXT, "encryption key" TEXT,
  "key" INTEGER PRIMARY KEY, "AssociatedIPAdress" TEXT);
-- The default set that GlobalSettings\DefaultSNMPSettings.xml names.
INSERT OR IGNORE INTO credentials VALUES ('public', 'SNMP v1&2 (Community String)', '', '', '', '', '', '', 1, '');
-- Credential sets offered for adoption (018 Cred_Select copies a row into credentials, then deletes it here).
CREATE TABLE IF NOT EXISTS SelectCred (
  "Credential" TEXT, "Type" TEXT, "Context" TEXT, "Username" TEXT,
  "authentication type" TEXT, "encryption type" TEXT, "authentication key" TEXT, "encryption key" TEXT,
  "key" INTEGER PRIMARY KEY);
-- Bandwidth gauges saved at exit and offered at the next start (014 BandwidthGauges); zKey (null on
-- insert) numbers the row, the other columns are the VALUES order of MainForm.addtoLoadSessioNDB.
CREATE TABLE IF NOT EXISTS BandwidthGauge_Save (
  "zKey" INTEGER PRIMARY KEY, "IPaddress" TEXT, "CredRowIndex" TEXT, "Interface" TEXT, "RouterName_IPAdd" TEXT,
  "IFspeedOut" TEXT, "IfspeedIN" TEXT, "GaugeIndex" TEXT);

-- DNS blacklist servers (013 BlackList: dnsblfile for IPv4, dnsblfileIPV6 for IPv6). One row per
-- response code of a server: server zone, Enabled, removal URL, display name, BitMaskCoded, the
-- response address and its reason; Empty7 (null on insert) numbers the row; Orig 'True' marks the
-- shipped entries, which Settings opens read-only.
CREATE TABLE IF NOT EXISTS dnsblfile (
  "server" TEXT, "Enabled" TEXT, "URL" TEXT, "NAme" TEXT, "BitMaskCoded" TEXT, "Address" TEXT,
  "Reason" TEXT, "Empty7" INTEGER PRIMARY KEY, "Orig" TEXT);
CREATE TABLE IF NOT EXISTS dnsblfileIPV6 (
  "Server" TEXT, "enabled" TEXT, "URL" TEXT, "Name" TEXT, "Bitmaskcoded" TEXT, "address" TEXT,
  "reason" TEXT, "empty7" INTEGER PRIMARY KEY, "Orig" TEXT);
-- The results grids' tables (013 NR4DataSet.dnsbl, NR4Blacklist_IPV6.dnsbl_Ipv6): filled empty, then
-- one row per enabled server.
CREATE TABLE IF NOT EXISTS dnsbl (
  "Black List Server" TEXT, "Black Listed" TEXT, "Return Value" TEXT, "Description" TEXT, "URL" TEXT,
  "More" TEXT, "Printer" TEXT);
CREATE TABLE IF NOT EXISTS dnsbl_Ipv6 (
  "Black List Server" TEXT, "Black Listed" TEXT, "Return Value" TEXT, "Description" TEXT, "URL" TEXT,
  "More" TEXT, "Printer" TEXT);
INSERT OR IGNORE INTO dnsblfile VALUES
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.2', 'Spamhaus SBL: spam source', 1, 'True'),
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.3', 'Spamhaus SBL CSS: snowshoe spam', 2, 'True'),
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.4', 'Spamhaus XBL: infected or exploited host', 3, 'True'),
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.10', 'Spamhaus PBL: end-user range (ISP)', 4, 'True'),
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.11', 'Spamhaus PBL: end-user range', 5, 'True'),
  ('bl.spamcop.net', 'True', 'https://www.spamcop.net/bl.shtml', 'SpamCop', 'False', '127.0.0.2', 'Reported as a spam source', 6, 'True'),
  ('b.barracudacentral.org', 'True', 'https://www.barracudacentral.org/rbl/removal-request', 'Barracuda', 'False', '127.0.0.2', 'Poor sender reputation', 7, 'True'),
  ('dnsbl.sorbs.net', 'True', 'https://www.sorbs.net/', 'SORBS', 'False', '127.0.0.2', 'Open HTTP proxy', 8, 'True'),
  ('dnsbl.sorbs.net', 'True', 'https://www.sorbs.net/', 'SORBS', 'False', '127.0.0.5', 'Open SMTP relay', 9, 'True'),
  ('dnsbl.sorbs.net', 'True', 'https://www.sorbs.net/', 'SORBS', 'False', '127.0.0.6', 'Spam source', 10, 'True'),
  ('dnsbl.sorbs.net', 'True', 'https://www.sorbs.net/', 'SORBS', 'False', '127.0.0.10', 'Dynamic IP range', 11, 'True'),
  ('psbl.surriel.com', 'True', 'https://psbl.org/', 'PSBL', 'False', '127.0.0.2', 'Spam trap hits', 12, 'True'),
  ('dnsbl-1.uceprotect.net', 'True', 'https://www.uceprotect.net/en/rblcheck.php', 'UCEPROTECT Level 1', 'False', '127.0.0.2', 'Spam from this address', 13, 'True');
INSERT OR IGNORE INTO dnsblfileIPV6 VALUES
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.2', 'Spamhaus SBL: spam source', 1, 'True'),
  ('zen.spamhaus.org', 'True', 'https://check.spamhaus.org/', 'Spamhaus ZEN', 'False', '127.0.0.4', 'Spamhaus XBL: infected or exploited host', 2, 'True'),
  ('bl.ipv6.spameatingmonkey.net', 'True', 'https://spameatingmonkey.com/', 'SEM IPv6 BL', 'False', '127.0.0.2', 'Spam source', 3, 'True'),
  ('v6.fullbogons.cymru.com', 'True', 'https://www.team-cymru.com/bogon-reference', 'Team Cymru Fullbogons', 'False', '127.0.0.2', 'Unallocated (bogon) address', 4, 'True');

-- Geo-location cache of 001 VisualTraceRoute (IPGeoLocation): one row per hop address found by a geo
-- server; zindex (null on insert) numbers the row, then latitude, longitude, the date stored (rows a
-- month old are dropped when read), city, state, country and ISP, by position.
CREATE TABLE IF NOT EXISTS LocalIPLatLong (
  "zindex" INTEGER PRIMARY KEY, "IPAddress" TEXT, "Latitude" TEXT, "Longitude" TEXT, "DateStored" TEXT,
  "City" TEXT, "State" TEXT, "Country" TEXT, "ISP" TEXT);

-- Wake-on-LAN hosts (007 WakeOnLANPlus, NR4DataSet1.Basic): ID (null on insert) numbers the row; the
-- other columns are the VALUES order of MainForm.addrecordValues and Add_Update_Grid.
CREATE TABLE IF NOT EXISTS Basic (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT, "IP_Address" TEXT, "MAC_Address" TEXT, "DNS_Name" TEXT,
  "Subnet_Mask" TEXT, "WIN_Name" TEXT);
