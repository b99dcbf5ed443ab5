-- What the desktop start (001's Sub Main) adds to the base tables: the login's password, a user who can log in, the Nutra window's texts.
SET search_path = dbo, public;

-- the login is checked against this: Globals.GetDolphyHash of the password (SHA-1 of its UTF-16LE text)
ALTER TABLE istUser ADD COLUMN user_Password bytea;

-- a user of the sample office (office 1, group 1) with the password 'teszt'; its row ids stand clear of the
-- ids that sample.sql's rows (loaded after this file) take
INSERT INTO istUser (user_UniId, user_TechId, user_SysActive, user_office_TechId, user_Name, user_Code, user_EmailAddress, user_Password)
VALUES (1000, 2, 1, 1, 'Teszt Elek', 'TESZT', 'teszt@example.com', '\x03e1ae581e0334a656b10a9bc9407102251b6df5');
INSERT INTO istUserGroup (usergroup_UniId, usergroup_user_TechId, usergroup_group_UniId) VALUES (1000, 2, 1);

-- the texts NutraCommForm shows while NutraComm logs in to Nutra and out of it
INSERT INTO istMessage (mess_UniId, mess_Form, mess_NameHun, mess_NameGer, mess_NameEng) VALUES
(361, 'NutraCommForm', 'Bejelentkezés a Nutrára...', 'Anmeldung bei Nutra...', 'Logging in to Nutra...'),
(362, 'NutraCommForm', 'Kijelentkezés a Nutráról...', 'Abmeldung von Nutra...', 'Logging out of Nutra...');
