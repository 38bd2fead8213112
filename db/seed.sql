-- Rows the program needs to start and work: the server check, one club (client) with one login, lookups.
-- Login: admin / wincm (passwordhash = lowercase hex SHA-256 of the UTF-8 password).

-- read by IsDBSeverRunnung: app_name = AppNameInternal (compared in lower case), app_key = strDBKey1..3
INSERT INTO settings ([key], [value], client_id) VALUES
  ('app_name', 'wincm', '0'), ('app_version', '1.0', '0'), ('app_key', 'wincm-local', '0');

INSERT INTO clients (client_id, client_name, short_name, country, description, deleted) VALUES
  ('00000000-0000-0000-0000-00000000c001', 'Zuchtverein Muster', 'ZVM', 'CH', 'Lokaler Verein', 0);

INSERT INTO accounts (account_id, loginname, passwordhash, lastname, firstname) VALUES
  ('00000000-0000-0000-0000-00000000a001', 'admin', 'c55522852ea2afb5f98e1da0eff57a2effe8f42408ef72f5c1b9ace2e1cd614b', 'Muster', 'Anna');

INSERT INTO accounts2clients (account_id, client_id) VALUES
  ('00000000-0000-0000-0000-00000000a001', '00000000-0000-0000-0000-00000000c001');

INSERT INTO roles (role_id, role_code) VALUES ('00000000-0000-0000-0000-00000000e001', 'admin');
INSERT INTO accounts2roles (account_id, role_id, client_id) VALUES
  ('00000000-0000-0000-0000-00000000a001', '00000000-0000-0000-0000-00000000e001', '00000000-0000-0000-0000-00000000c001');

INSERT INTO settings_clients ([key], [value], [type], client_id) VALUES
  ('system_breed_throws_dayspreg', '63', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throws_daysleave', '56', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throws_quarter1', '1. Quartal', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throws_quarter2', '2. Quartal', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throws_quarter3', '3. Quartal', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throws_quarter4', '4. Quartal', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throwcompletion_normal', 'Normal abgeschlossen', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_throwcompletion_empty', 'Leer geblieben', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_controltype_normal', 'Normale Wurfkontrolle', '', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_controlstatus_open', 'offen', 'BreedControlStatus', '00000000-0000-0000-0000-00000000c001'),
  ('system_breed_controlstatus_done', 'erledigt', 'BreedControlStatus', '00000000-0000-0000-0000-00000000c001'),
  -- mail server of all clients (modMessaging.SendEmail): the local test SMTP server
  ('system_smtp_server', '127.0.0.1', '', 'master'),
  ('system_smtp_port', '2525', '', 'master'),
  ('system_smtp_user', '', '', 'master'),
  ('system_smtp_password', '', '', 'master'),
  ('system_smtp_ssl', '0', '', 'master');

INSERT INTO settings_textblocks (textblock_id, textblock_name, client_id, title1, content1, notes, created_user, changed_user) VALUES
  ('00000000-0000-0000-0000-00000000f001', 'Email_template', '00000000-0000-0000-0000-00000000c001', 'E-Mail Vorlage',
   '<html><body>@EMAIL_HEADER@<h2>@SUBJECT@</h2><p>@CONTENT@</p>@EMAIL_FOOTER@</body></html>', '', 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000f002', 'Email_header', '00000000-0000-0000-0000-00000000c001', 'E-Mail Kopf',
   '<p><b>@CLIENTNAME@</b></p>', '', 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000f003', 'Email_footer', '00000000-0000-0000-0000-00000000c001', 'E-Mail Fuss',
   '<p>Freundliche Grüsse<br/>@ACCOUNTNAME@</p>', '', 'admin', 'admin');

INSERT INTO system_countries (SG_ISO2, SG_NAMKD, SG_NAMKE, SG_NAMKF, SG_NAMKI) VALUES
  ('01', 'ISDS', 'ISDS', 'ISDS', 'ISDS'),
  ('AT', 'Österreich', 'Austria', 'Autriche', 'Austria'),
  ('BE', 'Belgien', 'Belgium', 'Belgique', 'Belgio'),
  ('BG', 'Bulgarien', 'Bulgaria', 'Bulgarie', 'Bulgaria'),
  ('CH', 'Schweiz', 'Switzerland', 'Suisse', 'Svizzera'),
  ('CZ', 'Tschechien', 'Czech Republic', 'Tchéquie', 'Cechia'),
  ('DE', 'Deutschland', 'Germany', 'Allemagne', 'Germania'),
  ('DK', 'Dänemark', 'Denmark', 'Danemark', 'Danimarca'),
  ('EE', 'Estland', 'Estonia', 'Estonie', 'Estonia'),
  ('ES', 'Spanien', 'Spain', 'Espagne', 'Spagna'),
  ('FI', 'Finnland', 'Finland', 'Finlande', 'Finlandia'),
  ('FR', 'Frankreich', 'France', 'France', 'Francia'),
  ('GB', 'Grossbritannien', 'United Kingdom', 'Royaume-Uni', 'Regno Unito'),
  ('HR', 'Kroatien', 'Croatia', 'Croatie', 'Croazia'),
  ('HU', 'Ungarn', 'Hungary', 'Hongrie', 'Ungheria'),
  ('IE', 'Irland', 'Ireland', 'Irlande', 'Irlanda'),
  ('IT', 'Italien', 'Italy', 'Italie', 'Italia'),
  ('LT', 'Litauen', 'Lithuania', 'Lituanie', 'Lituania'),
  ('LU', 'Luxemburg', 'Luxembourg', 'Luxembourg', 'Lussemburgo'),
  ('LV', 'Lettland', 'Latvia', 'Lettonie', 'Lettonia'),
  ('NL', 'Niederlande', 'Netherlands', 'Pays-Bas', 'Paesi Bassi'),
  ('NO', 'Norwegen', 'Norway', 'Norvège', 'Norvegia'),
  ('RO', 'Rumänien', 'Romania', 'Roumanie', 'Romania'),
  ('RS', 'Serbien', 'Serbia', 'Serbie', 'Serbia'),
  ('SE', 'Schweden', 'Sweden', 'Suède', 'Svezia'),
  ('SI', 'Slowenien', 'Slovenia', 'Slovénie', 'Slovenia'),
  ('SK', 'Slowakei', 'Slovakia', 'Slovaquie', 'Slovacchia'),
  ('SM', 'San Marino', 'San Marino', 'Saint-Marin', 'San Marino');

INSERT INTO system_breeds (breed_id, name1, name2, name3, name4, fci_category, fci_number, fci_origin, deleted, created_user, changed_user) VALUES
  ('00000000-0000-0000-0000-00000000b001', 'Berner Sennenhund', 'Bouvier bernois', 'Bovaro del Bernese', 'Bernese Mountain Dog', '2', '45', 'CH', 0, 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000b002', 'Entlebucher Sennenhund', 'Bouvier de l''Entlebuch', 'Bovaro dell''Entlebuch', 'Entlebucher Mountain Dog', '2', '47', 'CH', 0, 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000b003', 'Appenzeller Sennenhund', 'Bouvier appenzellois', 'Bovaro dell''Appenzell', 'Appenzell Cattle Dog', '2', '46', 'CH', 0, 'admin', 'admin');

INSERT INTO client_breeds (client_id, breed_id) VALUES
  ('00000000-0000-0000-0000-00000000c001', '00000000-0000-0000-0000-00000000b001');

INSERT INTO properties_objects (object_type, object_name1) VALUES
  ('dogproperty', 'Eigenschaften'), ('doghealth', 'Gesundheit');

-- value_show1..6 = freetext, list, number1..3, date
INSERT INTO properties (property_id, client_id, object_type, property_name, property_code, description, itemorder, visible,
  value_show1, value_show2, value_show3, value_show4, value_show5, value_show6,
  value_name1, value_name2, value_name3, value_name4, value_name5, value_name6, created_user, changed_user) VALUES
  ('00000000-0000-0000-0000-00000000d001', '00000000-0000-0000-0000-00000000c001', 'dogproperty', 'Fellfarbe', 'FARBE', '', 1, 1,
   0, 1, 0, 0, 0, 0, '', 'Farbe', '', '', '', '', 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d002', '00000000-0000-0000-0000-00000000c001', 'dogproperty', 'Widerristhöhe', 'WH', '', 2, 1,
   0, 0, 1, 0, 0, 0, '', '', 'cm', '', '', '', 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d003', '00000000-0000-0000-0000-00000000c001', 'doghealth', 'HD-Befund', 'HD', '', 1, 1,
   0, 1, 0, 0, 0, 1, '', 'Grad', '', '', '', 'Untersucht am', 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d004', '00000000-0000-0000-0000-00000000c001', 'doghealth', 'Augenuntersuchung', 'AU', '', 2, 1,
   1, 0, 0, 0, 0, 1, 'Befund', '', '', '', '', 'Untersucht am', 'admin', 'admin');

INSERT INTO properties_valuelist (properties_valuelist_Id, client_id, property_id, itemvalue, itemorder, itempreset, created_user, changed_user) VALUES
  ('00000000-0000-0000-0000-00000000d101', '00000000-0000-0000-0000-00000000c001', '00000000-0000-0000-0000-00000000d001', 'dreifarbig', 1, 1, 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d102', '00000000-0000-0000-0000-00000000c001', '00000000-0000-0000-0000-00000000d001', 'zweifarbig', 2, 0, 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d103', '00000000-0000-0000-0000-00000000c001', '00000000-0000-0000-0000-00000000d003', 'A (frei)', 1, 1, 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d104', '00000000-0000-0000-0000-00000000c001', '00000000-0000-0000-0000-00000000d003', 'B (Übergang)', 2, 0, 'admin', 'admin'),
  ('00000000-0000-0000-0000-00000000d105', '00000000-0000-0000-0000-00000000c001', '00000000-0000-0000-0000-00000000d003', 'C (leicht)', 3, 0, 'admin', 'admin');
