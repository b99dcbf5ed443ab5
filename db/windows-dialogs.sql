-- What 001's dialogs read (ClientDialog: the clients of a reservation's services, accommodations and
-- transport lines; TravelConditionDialog: the travel conditions). Loaded after the base schema and
-- reservation.sql; tables another part already creates are only created here when missing.
SET search_path = dbo, public;

-- the travel conditions a reservation's contract names
CREATE TABLE IF NOT EXISTS istTravelCondition (
    travcond_UniId serial PRIMARY KEY,
    travcond_SysActive sqlbit NOT NULL DEFAULT 1,
    travcond_Name varchar(100) NOT NULL DEFAULT ''
);

-- a program's services; each names its client (the supplier) or an accommodation
CREATE TABLE IF NOT EXISTS istProgramService (
    progserv_UniId serial PRIMARY KEY,
    progserv_SysActive sqlbit NOT NULL DEFAULT 1,
    progserv_prog_UniId integer NOT NULL DEFAULT 0,
    progserv_Name varchar(100) NOT NULL DEFAULT '',
    progserv_client_TechId integer NOT NULL DEFAULT 0,
    progserv_accom_UniId integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istAccomodation (
    accom_UniId serial PRIMARY KEY,
    accom_SysActive sqlbit NOT NULL DEFAULT 1,
    accom_Code varchar(20) NOT NULL DEFAULT '',
    accom_Name varchar(100) NOT NULL DEFAULT '',
    accom_client_TechId integer NOT NULL DEFAULT 0
);

-- transport: a line (run by a client), its contingents, and the reservation details booked on them
CREATE TABLE IF NOT EXISTS istTransportLine (
    transline_UniId serial PRIMARY KEY,
    transline_SysActive sqlbit NOT NULL DEFAULT 1,
    transline_Name varchar(100) NOT NULL DEFAULT '',
    transline_client_TechId integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istTransportCont (
    transcont_UniId serial PRIMARY KEY,
    transcont_SysActive sqlbit NOT NULL DEFAULT 1,
    transcont_transline_UniId integer NOT NULL DEFAULT 0,
    transcont_DateTimeFrom timestamp NULL
);

CREATE TABLE IF NOT EXISTS istReservationDetailCont (
    resdetcont_UniId serial PRIMARY KEY,
    resdetcont_SysActive sqlbit NOT NULL DEFAULT 1,
    resdetcont_resdet_UniId integer NOT NULL DEFAULT 0,
    resdetcont_transcont_UniId integer NOT NULL DEFAULT 0,
    resdetcont_HeadCount integer NOT NULL DEFAULT 0
);

ALTER TABLE istReservationDetail ADD COLUMN IF NOT EXISTS resdet_progserv_UniId integer NOT NULL DEFAULT 0;
-- where the web-shop tables (webshop-b2x.sql) made these tables first, the dialogs' columns are added to them
ALTER TABLE istProgramService ADD COLUMN IF NOT EXISTS progserv_client_TechId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS progserv_accom_UniId integer NOT NULL DEFAULT 0;
ALTER TABLE istAccomodation ADD COLUMN IF NOT EXISTS accom_client_TechId integer NOT NULL DEFAULT 0;
ALTER TABLE istTransportLine ADD COLUMN IF NOT EXISTS transline_Name varchar(100) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS transline_client_TechId integer NOT NULL DEFAULT 0;
ALTER TABLE istReservationDetailCont ADD COLUMN IF NOT EXISTS resdetcont_transcont_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdetcont_HeadCount integer NOT NULL DEFAULT 0;

-- the fixed entry ClientDialog always lists ("résztvevők": the participants themselves)
INSERT INTO istClient (client_TechId, client_SysActive, client_Name)
SELECT -10, 1, 'Résztvevők' WHERE NOT EXISTS (SELECT 1 FROM istClient WHERE client_TechId = -10);

INSERT INTO istTravelCondition (travcond_Name)
SELECT v.name FROM (VALUES ('Általános utazási feltételek'), ('Egyéni utazás feltételei')) AS v(name)
WHERE NOT EXISTS (SELECT 1 FROM istTravelCondition);
