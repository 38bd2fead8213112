-- WinCM database for the local MariaDB server that stands in for SQL Server (see stubs/SqlClient).
-- Loaded by db/start.sh into a database created with utf8mb4 (server sql_mode=MSSQL, so [brackets] work).
-- Ids are VARCHAR(64) (GUID text, '0'/'' for none), flags INT, dates DATETIME, pictures LONGBLOB.
-- Some columns are left out on purpose: SELECT * joins in the program read the first column of a name.

CREATE TABLE dogs (
  dog_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), id2 VARCHAR(100),
  dog_name VARCHAR(255) NOT NULL DEFAULT '', nickname VARCHAR(255), gender INT NOT NULL DEFAULT 1,
  castration INT DEFAULT 0, breed_id VARCHAR(64),
  identification1 VARCHAR(100), identification2 VARCHAR(100), identification3 VARCHAR(100),
  kennel_id VARCHAR(64), dogfather_id VARCHAR(64), dogmother_id VARCHAR(64), throw_id VARCHAR(64),
  dob DATETIME, dod DATETIME, dod_true INT DEFAULT 0, dead_reason VARCHAR(255),
  description TEXT, notes TEXT, source VARCHAR(255), web1 VARCHAR(500), web2 VARCHAR(500),
  award1 VARCHAR(255), award2 VARCHAR(255), award3 VARCHAR(255),
  picture1 LONGBLOB, picture2 LONGBLOB, picture3 LONGBLOB, picture4 LONGBLOB, picture5 LONGBLOB, PedigreePDF LONGBLOB,
  `external` INT DEFAULT 0, visible INT DEFAULT 1, deleted INT DEFAULT 0, isactive INT DEFAULT 1,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (client_id), INDEX (dogfather_id), INDEX (dogmother_id), INDEX (throw_id)
);

CREATE TABLE throws (
  throw_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), id2 VARCHAR(100),
  throw_name VARCHAR(255) NOT NULL DEFAULT '', kennel_id VARCHAR(64), kennel_name VARCHAR(255) NOT NULL DEFAULT '',
  maledog_id VARCHAR(64), maledog_name VARCHAR(255) NOT NULL DEFAULT '',
  femaledog_id VARCHAR(64), femaledog_name VARCHAR(255) NOT NULL DEFAULT '',
  status INT NOT NULL DEFAULT 1, `external` INT DEFAULT 0, visible INT DEFAULT 1,
  thrown_male INT NOT NULL DEFAULT 0, thrown_female INT NOT NULL DEFAULT 0,
  thrown_male_free INT NOT NULL DEFAULT 0, thrown_female_free INT NOT NULL DEFAULT 0,
  thrown_male_alive INT NOT NULL DEFAULT 0, thrown_female_alive INT NOT NULL DEFAULT 0,
  planed_year INT NULL, planed_quarter_id VARCHAR(64),
  covered_date1 DATETIME, covered_date2 DATETIME, covered_date3 DATETIME, thrown_date DATETIME, completion_date DATETIME,
  completion_reason_id VARCHAR(64), completion_notes TEXT, notes TEXT,
  picture1 LONGBLOB, picture2 LONGBLOB,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (client_id), INDEX (kennel_id)
);

-- no street/zip/town/country/status/covered_date1/thrown_date (joins with persons and throws)
CREATE TABLE kennels (
  kennel_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), id2 VARCHAR(100),
  kennel_name VARCHAR(255) NOT NULL DEFAULT '', breeder_name TEXT,
  adress_id VARCHAR(64) DEFAULT '0', account_id VARCHAR(64) DEFAULT '0', adress_text TEXT,
  phone1 VARCHAR(255), phone2 VARCHAR(255), email1 VARCHAR(255), email2 VARCHAR(255), web VARCHAR(255),
  award1 VARCHAR(255), award2 VARCHAR(255), award3 VARCHAR(255),
  notes TEXT, description TEXT, language VARCHAR(10),
  onmap INT NOT NULL DEFAULT 0, isactive INT NOT NULL DEFAULT 1, `external` INT NOT NULL DEFAULT 0, visible INT NOT NULL DEFAULT 1,
  picture1 LONGBLOB, picture2 LONGBLOB,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (client_id)
);

-- no object_id/object_type
CREATE TABLE persons (
  person_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64),
  lname VARCHAR(255), fname VARCHAR(255), company VARCHAR(255), street VARCHAR(255), zip VARCHAR(255),
  town VARCHAR(255), country VARCHAR(255), phone1 VARCHAR(255), mobile VARCHAR(255), email VARCHAR(255),
  homepage VARCHAR(255), gender VARCHAR(10), visible INT NOT NULL DEFAULT 1, deleted INT NOT NULL DEFAULT 0,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (client_id)
);

CREATE TABLE kennel_persons (
  kennelperson_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), kennel_id VARCHAR(64),
  adress_id VARCHAR(64) DEFAULT '0', person_text VARCHAR(255), date_from DATETIME, date_until DATETIME NULL, notes TEXT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (kennel_id)
);

CREATE TABLE dogs_owners (
  dogowner_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), dog_id VARCHAR(64), type VARCHAR(10),
  adress_id VARCHAR(64) NULL, adress_text VARCHAR(500), date_from DATETIME, date_until DATETIME NULL, notes TEXT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (dog_id)
);

CREATE TABLE StudbookIdentifiers (
  StudbookIdentifier_Id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), dog_id VARCHAR(64),
  country_code VARCHAR(10), studbook_code VARCHAR(100), valid_date DATETIME,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (dog_id)
);

CREATE TABLE breedcontrols (
  control_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), kennel_id VARCHAR(64), kennel_name VARCHAR(255),
  control_name VARCHAR(255), control_date DATETIME, controltype_id VARCHAR(64),
  throw_id VARCHAR(64), throw_name VARCHAR(255), maledog_id VARCHAR(64), maledog_name VARCHAR(255),
  femaledog_id VARCHAR(64), femaledog_name VARCHAR(255), status_id VARCHAR(64),
  description TEXT, notes TEXT, visible INT NOT NULL DEFAULT 1,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (client_id), INDEX (throw_id)
);

CREATE TABLE dogs_honors (
  honor_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), dog_id VARCHAR(64),
  honorcategory_id VARCHAR(64), honortype_id VARCHAR(64), honor_date DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  event VARCHAR(255), event_location VARCHAR(255), judge_name VARCHAR(255), description TEXT, notes TEXT,
  visible INT NOT NULL DEFAULT 1,
  honorname1 VARCHAR(255), honorname2 VARCHAR(255), honorname3 VARCHAR(255),
  honorshortname1 VARCHAR(255), honorshortname2 VARCHAR(255), honorshortname3 VARCHAR(255),
  typeorder INT NOT NULL DEFAULT 0, categoryorder INT NOT NULL DEFAULT 0,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (dog_id)
);

CREATE TABLE system_honorcategories (
  honorcategory_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64),
  name1 VARCHAR(255), name2 VARCHAR(255), name3 VARCHAR(255),
  sortorder INT NOT NULL DEFAULT 0, visible INT NOT NULL DEFAULT 1,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE system_honortypes (
  honortype_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), honorcategory_id VARCHAR(64),
  name1 VARCHAR(255), name2 VARCHAR(255), name3 VARCHAR(255),
  shortname1 VARCHAR(255), shortname2 VARCHAR(255), shortname3 VARCHAR(255),
  country_id VARCHAR(10), assocation VARCHAR(255), sortorder INT NOT NULL DEFAULT 0, visible INT NOT NULL DEFAULT 1,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

-- no measure_date/value_* (joined with propertiesvalues by SELECT *)
CREATE TABLE properties (
  property_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), object_type VARCHAR(50),
  property_name VARCHAR(255), property_code VARCHAR(255), weblink VARCHAR(500), description TEXT, notes TEXT,
  itemorder INT NOT NULL DEFAULT 0, visible INT NOT NULL DEFAULT 1,
  value_show1 INT NOT NULL DEFAULT 0, value_show2 INT NOT NULL DEFAULT 0, value_show3 INT NOT NULL DEFAULT 0,
  value_show4 INT NOT NULL DEFAULT 0, value_show5 INT NOT NULL DEFAULT 0, value_show6 INT NOT NULL DEFAULT 0,
  value_name1 VARCHAR(255), value_name2 VARCHAR(255), value_name3 VARCHAR(255),
  value_name4 VARCHAR(255), value_name5 VARCHAR(255), value_name6 VARCHAR(255),
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE properties_valuelist (
  properties_valuelist_Id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), property_id VARCHAR(64),
  itemvalue VARCHAR(255), description TEXT, itemorder INT NOT NULL DEFAULT 0, itempreset INT NOT NULL DEFAULT 0,
  itemcolor VARCHAR(20),
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (property_id)
);

CREATE TABLE propertiesvalues (
  propertyvalues_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), object_id VARCHAR(64),
  object_type VARCHAR(50), property_id VARCHAR(64),
  value_freetext TEXT, value_listtext VARCHAR(64), value_number1 VARCHAR(50), value_number2 VARCHAR(50),
  value_number3 VARCHAR(50), value_date DATETIME,
  measure_date DATETIME, measure_name VARCHAR(255), measure_weblink VARCHAR(500), measure_notes TEXT,
  visible INT NOT NULL DEFAULT 1,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (object_id)
);

CREATE TABLE properties_objects (
  object_type VARCHAR(50) NOT NULL PRIMARY KEY, object_name1 VARCHAR(255)
);

CREATE TABLE persons_formations (
  formation_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), kennel_id VARCHAR(64), person_id VARCHAR(64),
  person_name VARCHAR(255), kennel_name VARCHAR(255), event_name VARCHAR(255),
  event_startdate DATE, event_enddate DATE NULL, instructor_name VARCHAR(255), event_location VARCHAR(255),
  notes TEXT, visible INT NOT NULL DEFAULT 1,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE messages (
  message_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), object_id VARCHAR(64), object_type VARCHAR(50),
  replyof_id VARCHAR(64), message_text TEXT,
  created_date DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_account VARCHAR(64),
  changed_date DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(64), account_name VARCHAR(255) NULL,
  INDEX (object_id)
);

CREATE TABLE system_objectsreferences (
  objectreference_id VARCHAR(64) NOT NULL PRIMARY KEY, object_id VARCHAR(64), object_type VARCHAR(50),
  reference_id VARCHAR(64), reference_type VARCHAR(50),
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255),
  INDEX (object_id, object_type), INDEX (reference_id)
);

-- no object_id/object_type/reference_id/reference_type (joined with system_objectsreferences by SELECT *)
CREATE TABLE system_pictures (
  picture_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), filename VARCHAR(255),
  filedata LONGBLOB, filedataSmall LONGBLOB,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE system_documents (
  document_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), title VARCHAR(255), filename VARCHAR(255),
  filedata LONGBLOB, filesize INT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE system_inbox (
  inbox_id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, client_id VARCHAR(64), type_code VARCHAR(50), message_show TEXT,
  data1 LONGTEXT, data2 TEXT, data3 TEXT, source_code VARCHAR(255), source_text VARCHAR(255), notes TEXT,
  read_status INT NOT NULL DEFAULT 0, done_status INT NOT NULL DEFAULT 0,
  read_date DATETIME, done_date DATETIME, read_user VARCHAR(255), done_user VARCHAR(255),
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE system_indexer_queue (
  item_id VARCHAR(64) NOT NULL PRIMARY KEY, object_type VARCHAR(50), object_id VARCHAR(64), object_name VARCHAR(255),
  client_id VARCHAR(64), created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255)
);

CREATE TABLE system_log (
  log_id VARCHAR(64) NOT NULL PRIMARY KEY, account_id VARCHAR(64), client_id VARCHAR(64), object_type VARCHAR(50),
  object_id VARCHAR(64), update_stamp DATETIME(3) NOT NULL DEFAULT CURRENT_TIMESTAMP(3), update_type VARCHAR(50),
  log_text TEXT, log_content LONGTEXT,
  INDEX (client_id, update_stamp)
);

CREATE TABLE system_messages_queue (
  message_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), type VARCHAR(50), format VARCHAR(20),
  send_time VARCHAR(20), header VARCHAR(500), content LONGTEXT, receiver_type VARCHAR(20),
  receiver_adress VARCHAR(500), sender_adress VARCHAR(255), created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE system_messages_log (
  message_id VARCHAR(64), client_id VARCHAR(64), type VARCHAR(50), format VARCHAR(20),
  send_time VARCHAR(20), header VARCHAR(500), content LONGTEXT, receiver_type VARCHAR(20),
  receiver_adress VARCHAR(500), sender_adress VARCHAR(255), send DATETIME, report TEXT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

CREATE TABLE system_tasks (
  task_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64), task_name VARCHAR(255), plan_type VARCHAR(20),
  task_active INT NOT NULL DEFAULT 0, plan_time VARCHAR(20), notes TEXT, function_id INT NOT NULL DEFAULT 0,
  para1 TEXT, para2 TEXT, para3 TEXT, para4 TEXT, para5 TEXT, para6 TEXT, para7 TEXT, para8 TEXT, para9 TEXT, para10 TEXT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE settings (
  setting_id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `key` VARCHAR(100), `value` TEXT,
  client_id VARCHAR(64), customer_id VARCHAR(64), user_id VARCHAR(64), INDEX (`key`)
);

CREATE TABLE settings_clients (
  setting_id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `key` VARCHAR(100), `value` TEXT, `type` VARCHAR(50),
  client_id VARCHAR(64), customer_id VARCHAR(64), user_id VARCHAR(64), INDEX (client_id, `key`)
);

CREATE TABLE settings_users (
  setting_id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, `key` VARCHAR(100), `value` TEXT,
  user_id VARCHAR(64), client_id VARCHAR(64), INDEX (user_id, `key`)
);

CREATE TABLE settings_textblocks (
  textblock_id VARCHAR(64) NOT NULL PRIMARY KEY, textblock_name VARCHAR(255), client_id VARCHAR(64),
  title1 VARCHAR(255), title2 VARCHAR(255), title3 VARCHAR(255), title4 VARCHAR(255), title5 VARCHAR(255),
  content1 LONGTEXT, content2 LONGTEXT, content3 LONGTEXT, content4 LONGTEXT, content5 LONGTEXT, notes TEXT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE system_breeds (
  breed_id VARCHAR(64) NOT NULL PRIMARY KEY, name1 VARCHAR(255), name2 VARCHAR(255), name3 VARCHAR(255), name4 VARCHAR(255),
  fci_category VARCHAR(100), fci_number VARCHAR(100), fci_origin VARCHAR(100), fci_date DATETIME,
  deleted INT NOT NULL DEFAULT 0, notes TEXT,
  created DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, created_user VARCHAR(255),
  changed DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, changed_user VARCHAR(255)
);

CREATE TABLE client_breeds (
  client_id VARCHAR(64) NOT NULL, breed_id VARCHAR(64) NOT NULL, PRIMARY KEY (client_id, breed_id)
);

CREATE TABLE system_countries (
  SG_ISO2 VARCHAR(3) NOT NULL PRIMARY KEY, SG_NAMKD VARCHAR(255), SG_NAMKE VARCHAR(255), SG_NAMKF VARCHAR(255), SG_NAMKI VARCHAR(255)
);

-- no account_id (joined with accounts2clients by SELECT *)
CREATE TABLE clients (
  client_id VARCHAR(64) NOT NULL PRIMARY KEY, client_name VARCHAR(255), short_name VARCHAR(100), country VARCHAR(3),
  description TEXT, deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE accounts (
  account_id VARCHAR(64) NOT NULL PRIMARY KEY, loginname VARCHAR(100) NOT NULL UNIQUE, passwordhash VARCHAR(255),
  lastname VARCHAR(255), firstname VARCHAR(255)
);

-- no client_name
CREATE TABLE accounts2clients (
  account_id VARCHAR(64) NOT NULL, client_id VARCHAR(64) NOT NULL, PRIMARY KEY (account_id, client_id)
);

-- no account_id
CREATE TABLE roles (
  role_id VARCHAR(64) NOT NULL PRIMARY KEY, role_code VARCHAR(100)
);

-- no role_code
CREATE TABLE accounts2roles (
  account_id VARCHAR(64) NOT NULL, role_id VARCHAR(64) NOT NULL, client_id VARCHAR(64) NOT NULL,
  PRIMARY KEY (account_id, role_id, client_id)
);

CREATE TABLE doghealth (
  doghealth_id VARCHAR(64) NOT NULL PRIMARY KEY, client_id VARCHAR(64)
);

-- web cache of the dogs: the dogs columns plus the texts the indexer writes
CREATE TABLE www_dogs_list AS SELECT * FROM dogs WHERE 1 = 0;
ALTER TABLE www_dogs_list ADD PRIMARY KEY (dog_id),
  ADD PropertiesIndex LONGTEXT, ADD StudbookTexts LONGTEXT, ADD OwnerTexts1 LONGTEXT, ADD OwnerTexts2 LONGTEXT,
  ADD OwnerTexts3 LONGTEXT, ADD PropertiesTexts LONGTEXT, ADD HealthsTexts LONGTEXT, ADD DogParentsTexts LONGTEXT,
  ADD HonorTexts1 LONGTEXT, ADD HonorTexts2 LONGTEXT, ADD PedigreeHTML LONGTEXT, ADD ChildsHTML LONGTEXT,
  ADD LittersHTML LONGTEXT, ADD PropertiesHTML LONGTEXT, ADD HealthsHTML LONGTEXT, ADD DocsHTML LONGTEXT,
  ADD HonorsHTML LONGTEXT, ADD PicsHTML LONGTEXT, ADD StatsHTML LONGTEXT, ADD dogfather_name LONGTEXT,
  ADD dogmother_name LONGTEXT, ADD DogAge INT, ADD throwcount INT;

CREATE TABLE www_stats_list (
  client_id VARCHAR(64) NOT NULL, `year` INT NOT NULL, puppies INT, males INT, females INT, throws INT, kennels INT, controls INT,
  PRIMARY KEY (client_id, `year`)
);

-- tables only the unused education-plan code names
CREATE TABLE categories (
  id VARCHAR(64) NOT NULL PRIMARY KEY, id2 VARCHAR(100), title VARCHAR(255), description TEXT, sort INT, type VARCHAR(50),
  created DATETIME, created_user VARCHAR(255), changed DATETIME, changed_user VARCHAR(255)
);
CREATE TABLE elements (
  id VARCHAR(64) NOT NULL PRIMARY KEY, id2 VARCHAR(100), title VARCHAR(255), description TEXT, command TEXT, picture LONGBLOB,
  created DATETIME, created_user VARCHAR(255), changed DATETIME, changed_user VARCHAR(255)
);
CREATE TABLE elements2categories (id VARCHAR(64) NOT NULL PRIMARY KEY, category_id VARCHAR(64), element_id VARCHAR(64));
CREATE TABLE readingtypes (
  id VARCHAR(64) NOT NULL PRIMARY KEY, code VARCHAR(100), showlast INT, title VARCHAR(255),
  name_value0 VARCHAR(255), name_value1 VARCHAR(255), name_value2 VARCHAR(255), name_value3 VARCHAR(255),
  unit_value0 VARCHAR(50), unit_value1 VARCHAR(50), unit_value2 VARCHAR(50), unit_value3 VARCHAR(50), notes TEXT,
  created DATETIME, created_user VARCHAR(255), changed DATETIME, changed_user VARCHAR(255)
);
CREATE TABLE plans (
  id VARCHAR(64) NOT NULL PRIMARY KEY, title VARCHAR(255), description TEXT, category_id VARCHAR(64), dog_id VARCHAR(64),
  type VARCHAR(50), dos DATETIME, doe DATETIME, day1 INT, day2 INT, day3 INT, day4 INT, day5 INT, day6 INT, day7 INT,
  id2 VARCHAR(100), publisher VARCHAR(255), created DATETIME, created_user VARCHAR(255), changed DATETIME, changed_user VARCHAR(255)
);
CREATE TABLE plan2element (
  id VARCHAR(64) NOT NULL PRIMARY KEY, plan_id VARCHAR(64), element_id VARCHAR(64), was VARCHAR(255), das VARCHAR(255),
  done INT, cycle_no INT, cycle_type VARCHAR(50), created DATETIME, created_user VARCHAR(255), changed DATETIME, changed_user VARCHAR(255)
);
CREATE TABLE planedelements (plan_id VARCHAR(64));
CREATE TABLE history (plan_id VARCHAR(64));
