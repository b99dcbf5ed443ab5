-- Reservation interface (009): the reservation and cash-receipt tables and the procedures that the
-- models call (ResModel, ResDetModel, ResPassModel, ResTurnModel, ResPassTurnModel, CashReceiptModel),
-- with the look-up tables their SQL reads. Loaded after the base schema; tables the base schema or
-- another part already creates are only created here when missing.
-- A procedure is a function of the same name whose parameters are the procedure's without "@"; an
-- insert or update returns the written row, so that the data adapter reads back its keys; a delete
-- (which only clears the row's SysActive) returns the number of rows it cleared.

SET search_path = dbo, public;

-- event types of ReservationInterfaceEventType
CREATE TABLE IF NOT EXISTS istEventType (
    eventtype_UniId integer PRIMARY KEY,
    eventtype_Name varchar(100) NOT NULL DEFAULT ''
);
INSERT INTO istEventType (eventtype_UniId, eventtype_Name)
SELECT v.id, v.name FROM (VALUES
    (143, 'Web reservation added'), (144, 'Web reservation modified'), (145, 'Web reservation error'),
    (146, 'Web cash receipt imported'), (147, 'Web cash receipt import error'),
    (148, 'Cash receipt sent to the web'), (149, 'Cash receipt sending to the web failed')) AS v(id, name)
WHERE NOT EXISTS (SELECT 1 FROM istEventType e WHERE e.eventtype_UniId = v.id);

-- what the import reads of the centre
ALTER TABLE IF EXISTS istCenter
    ADD COLUMN IF NOT EXISTS center_trag_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_ImportUser_TechId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_IndividualCatalogCode varchar(20) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS center_AdvancementPercent integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_AdvancementDateDifference integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_GeneralProfit numeric(12,2) NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_realserv_TechId_Hotel integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_realserv_TechId_Car integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_program_UniId_Hotel integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS center_program_UniId_Car integer NOT NULL DEFAULT 0;

CREATE TABLE IF NOT EXISTS istCurrency (
    curr_UniId serial PRIMARY KEY,
    curr_SysActive sqlbit NOT NULL DEFAULT 1,
    curr_Name varchar(10) NOT NULL
);

CREATE TABLE IF NOT EXISTS istCountry (
    country_UniId serial PRIMARY KEY,
    country_SysActive sqlbit NOT NULL DEFAULT 1,
    country_Code varchar(10) NOT NULL,
    country_Name varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istTravelAgency (
    trag_UniId serial PRIMARY KEY,
    trag_SysActive sqlbit NOT NULL DEFAULT 1,
    trag_UID varchar(20) NOT NULL DEFAULT '',
    trag_Name varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istClient (
    client_TechId serial PRIMARY KEY,
    client_SysActive sqlbit NOT NULL DEFAULT 1,
    client_trag_UniId integer NOT NULL DEFAULT 0,
    client_Organizer sqlbit NOT NULL DEFAULT 0,
    client_Reseller sqlbit NOT NULL DEFAULT 0,
    client_Name varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istProgram (
    prog_UniId serial PRIMARY KEY,
    prog_SysActive sqlbit NOT NULL DEFAULT 1,
    prog_Active sqlbit NOT NULL DEFAULT 1,
    prog_catalog_UniId integer NOT NULL DEFAULT 0,
    prog_country_UniId integer NOT NULL DEFAULT 0,
    prog_Name varchar(100) NOT NULL,
    prog_Code varchar(20) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istPositionNumberOption (
    posnumop_UniId integer PRIMARY KEY,
    posnumop_SysActive sqlbit NOT NULL DEFAULT 1,
    posnumop_Value sqlbit NOT NULL DEFAULT 1,
    posnumop_Number integer NOT NULL DEFAULT 0,
    posnumop_Name varchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istVAT (
    vat_TechId serial PRIMARY KEY,
    vat_UniId integer NOT NULL DEFAULT 0,
    vat_SysActive sqlbit NOT NULL DEFAULT 1,
    vat_Multiply numeric(6,4) NOT NULL DEFAULT 0,
    vat_DateFrom timestamp NULL
);

CREATE TABLE IF NOT EXISTS istPretence (
    pretence_TechId serial PRIMARY KEY,
    pretence_SysActive sqlbit NOT NULL DEFAULT 1,
    pretence_Package sqlbit NOT NULL DEFAULT 0,
    pretence_Name varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istRealizeService (
    realserv_TechId serial PRIMARY KEY,
    realserv_SysActive sqlbit NOT NULL DEFAULT 1,
    realserv_Active sqlbit NOT NULL DEFAULT 1,
    realserv_Service sqlbit NOT NULL DEFAULT 1,
    realserv_Margin sqlbit NOT NULL DEFAULT 0,
    realserv_ServiceTypeCode varchar(10) NOT NULL DEFAULT '',
    realserv_pretence_TechId integer NOT NULL DEFAULT 0,
    realserv_vat_TechId integer NOT NULL DEFAULT 0,
    realserv_Name varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istCashRegister (
    cashreg_UniId serial PRIMARY KEY,
    cashreg_SysActive sqlbit NOT NULL DEFAULT 1,
    cashreg_curr_UniId integer NOT NULL,
    cashreg_Web sqlbit NOT NULL DEFAULT 0,
    cashreg_InOut sqlbit NOT NULL DEFAULT 1,
    cashreg_Name varchar(100) NOT NULL DEFAULT ''
);

-- the VAT record valid on a date: the newest active record of the same vat_UniId that started by then
DO $$
BEGIN
    IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'getvattechid') THEN
        CREATE SCHEMA IF NOT EXISTS dbo;
        CREATE FUNCTION dbo.GetVatTechId(vat_techid_in integer, fulfilmentdate timestamp) RETURNS integer
        LANGUAGE sql STABLE AS $f$
            SELECT COALESCE((SELECT v.vat_TechId FROM istVAT v
                             WHERE v.vat_SysActive = 1 AND v.vat_UniId = (SELECT o.vat_UniId FROM istVAT o WHERE o.vat_TechId = vat_techid_in)
                               AND (v.vat_DateFrom IS NULL OR v.vat_DateFrom <= fulfilmentdate)
                             ORDER BY v.vat_DateFrom DESC NULLS LAST, v.vat_TechId DESC LIMIT 1), vat_techid_in)
        $f$;
    END IF;
END $$;

CREATE TABLE IF NOT EXISTS istReservation (
    res_UniId serial PRIMARY KEY,
    res_TechId integer NOT NULL DEFAULT 0,
    res_SysActive sqlbit NOT NULL DEFAULT 1,
    res_client_TechId_TourOperator integer NOT NULL DEFAULT 0,
    res_client_TechId_Sales integer NOT NULL DEFAULT 0,
    res_user_TechId integer NOT NULL DEFAULT 0,
    res_office_TechId integer NOT NULL DEFAULT 0,
    res_curr_UniId integer NOT NULL DEFAULT 0,
    res_client_TechId integer NOT NULL DEFAULT 0,
    res_resstat_UniId integer NOT NULL DEFAULT 10,
    res_restype_UniId integer NOT NULL DEFAULT 0,
    res_program_UniId integer NOT NULL DEFAULT 0,
    res_catalog_UniId integer NOT NULL DEFAULT 0,
    res_transtype_UniId integer NOT NULL DEFAULT 0,
    res_Number varchar(10) NOT NULL DEFAULT '',
    res_NumberSales varchar(100) NOT NULL DEFAULT '',
    res_PositionNumber varchar(50) NOT NULL DEFAULT '',
    res_DateFrom timestamp NULL,
    res_DateTo timestamp NULL,
    res_BookingDate timestamp NULL,
    res_ConditionalDate timestamp NULL,
    res_DeadlineDate timestamp NULL,
    res_Adult smallint NOT NULL DEFAULT 0,
    res_Child smallint NOT NULL DEFAULT 0,
    res_Infant smallint NOT NULL DEFAULT 0,
    res_Comment varchar(2000) NOT NULL DEFAULT '',
    res_Price numeric(12,2) NOT NULL DEFAULT 0,
    res_Margin numeric(12,2) NOT NULL DEFAULT 0,
    res_Brokerage numeric(12,2) NOT NULL DEFAULT 0,
    res_Discount numeric(12,2) NOT NULL DEFAULT 0,
    res_ContractPrinted sqlbit NOT NULL DEFAULT 0,
    res_VoucherPrinted sqlbit NOT NULL DEFAULT 0,
    res_OrderFormPrinted sqlbit NOT NULL DEFAULT 0,
    res_TravCondPrinted sqlbit NOT NULL DEFAULT 0,
    res_TravelTicketPrinted sqlbit NOT NULL DEFAULT 0,
    res_ClientName varchar(50) NOT NULL DEFAULT '',
    res_ClientPostCode varchar(8) NOT NULL DEFAULT '',
    res_ClientCity varchar(50) NOT NULL DEFAULT '',
    res_ClientAddress varchar(100) NOT NULL DEFAULT '',
    res_ClientCountry_UniId integer NOT NULL DEFAULT 0,
    res_ClientPhone varchar(20) NOT NULL DEFAULT '',
    res_ClientMobile varchar(20) NOT NULL DEFAULT '',
    res_ClientFax varchar(100) NOT NULL DEFAULT '',
    res_ClientMail varchar(100) NOT NULL DEFAULT '',
    res_Program varchar(100) NOT NULL DEFAULT '',
    res_ConfirmationPrinted sqlbit NOT NULL DEFAULT 0,
    res_SubNumber varchar(50) NOT NULL DEFAULT '01',
    res_admin_TechId integer NOT NULL DEFAULT 0,
    res_orgstatus_UniId integer NOT NULL DEFAULT 0,
    res_Several sqlbit NOT NULL DEFAULT 0,
    res_Accomodation varchar(50) NOT NULL DEFAULT '',
    res_ResellerAgent sqlbit NOT NULL DEFAULT 0,
    res_ResellerConsignee sqlbit NOT NULL DEFAULT 0,
    res_media_UniId integer NOT NULL DEFAULT 0,
    res_StornoInsurance sqlbit NOT NULL DEFAULT 0,
    res_OnlyTransport sqlbit NOT NULL DEFAULT 0,
    res_StornoDate timestamp NULL,
    res_ta_UniId integer NOT NULL DEFAULT 0,
    res_ClientEInvoiceMail varchar(100) NOT NULL DEFAULT '',
    res_AdvancementPercent integer NOT NULL DEFAULT 0,
    res_AdvancementDateDifference integer NOT NULL DEFAULT 0,
    res_ClientTaxNumber varchar(50) NOT NULL DEFAULT '',
    res_WebReservationNumber varchar(50) NOT NULL DEFAULT '',
    res_WebReservationId varchar(50) NOT NULL DEFAULT '',
    res_Break1 varchar(50) NOT NULL DEFAULT '',
    res_Break2 varchar(50) NOT NULL DEFAULT '',
    res_Break3 varchar(50) NOT NULL DEFAULT '',
    res_UDID1 varchar(50) NOT NULL DEFAULT '',
    res_UDID2 varchar(50) NOT NULL DEFAULT '',
    res_UDID3 varchar(50) NOT NULL DEFAULT '',
    res_ImportFile varchar(50) NOT NULL DEFAULT '',
    res_ImportDate timestamp NULL,
    res_MISRC varchar(30) NOT NULL DEFAULT '',
    res_PseudoCityCode varchar(50) NOT NULL DEFAULT '',
    res_LongComment text NOT NULL DEFAULT '',
    res_HotelChainCode varchar(50) NOT NULL DEFAULT '',
    res_HotelPropId varchar(20) NOT NULL DEFAULT '',
    res_InsurancePrice numeric(12,2) NOT NULL DEFAULT 0,
    res_InsurancePrice2 numeric(12,2) NOT NULL DEFAULT 0
);

CREATE INDEX IF NOT EXISTS istReservation_web ON istReservation (res_WebReservationId);

CREATE TABLE IF NOT EXISTS istReservationDetail (
    resdet_UniId serial PRIMARY KEY,
    resdet_SysActive sqlbit NOT NULL DEFAULT 1,
    resdet_res_TechId integer NOT NULL DEFAULT 0,
    resdet_Name varchar(100) NOT NULL DEFAULT '',
    resdet_PriceGross numeric(12,2) NOT NULL DEFAULT 0,
    resdet_Brokerage numeric(12,2) NOT NULL DEFAULT 0,
    resdet_Person integer NOT NULL DEFAULT 1,
    resdet_Amount integer NOT NULL DEFAULT 1,
    resdet_PriceVAT numeric(12,2) NOT NULL DEFAULT 0,
    resdet_unittype_UniId integer NOT NULL DEFAULT 0,
    resdet_DateFrom timestamp NULL,
    resdet_DateTo timestamp NULL,
    resdet_realizeservice_TechId integer NOT NULL DEFAULT 0,
    resdet_client_TechId integer NOT NULL DEFAULT 0,
    resdet_Invoiceable sqlbit NOT NULL DEFAULT 1,
    resdet_Insured sqlbit NOT NULL DEFAULT 0,
    resdet_Margin numeric(12,2) NOT NULL DEFAULT 0,
    resdet_resturn_UniId integer NOT NULL DEFAULT 0,
    resdet_PriceSum numeric(12,2) NOT NULL DEFAULT 0,
    resdet_supplycurr_UniId integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istReservationPassenger (
    respass_UniId serial PRIMARY KEY,
    respass_SysActive sqlbit NOT NULL DEFAULT 1,
    respass_pass_TechId integer NOT NULL DEFAULT 0,
    respass_res_TechId integer NOT NULL DEFAULT 0,
    respass_Name varchar(100) NOT NULL DEFAULT '',
    respass_DateOfBirth timestamp NULL,
    respass_Main sqlbit NOT NULL DEFAULT 0,
    respass_WebId varchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istReservationTurn (
    resturn_UniId serial PRIMARY KEY,
    resturn_res_TechId integer NOT NULL DEFAULT 0,
    resturn_Name varchar(50) NOT NULL DEFAULT '',
    resturn_DateFrom timestamp NULL,
    resturn_DateTo timestamp NULL,
    resturn_SysActive sqlbit NOT NULL DEFAULT 1,
    resturn_HeadCount integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istReservationPassengerTurn (
    respassturn_UniId serial PRIMARY KEY,
    respassturn_SysActive sqlbit NOT NULL DEFAULT 1,
    respassturn_res_TechId integer NOT NULL DEFAULT 0,
    respassturn_respass_UniId integer NOT NULL DEFAULT 0,
    respassturn_resturn_UniId integer NOT NULL DEFAULT 0,
    respassturn_accom_UniId integer NOT NULL DEFAULT 0,
    respassturn_roomtype_UniId integer NOT NULL DEFAULT 0,
    respassturn_supply_UniId integer NOT NULL DEFAULT 0,
    respassturn_transtype_UniId integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istCashReceipt (
    cashrec_UniId serial PRIMARY KEY,
    cashrec_SysActive sqlbit NOT NULL DEFAULT 1,
    cashrec_Number varchar(20) NOT NULL DEFAULT '',
    cashrec_cashreg_UniId integer NOT NULL DEFAULT 0,
    cashrec_office_TechId integer NOT NULL DEFAULT 0,
    cashrec_user_TechId integer NOT NULL DEFAULT 0,
    cashrec_res_TechId integer NOT NULL DEFAULT 0,
    cashrec_Name varchar(50) NOT NULL DEFAULT '',
    cashrec_curr_UniId integer NOT NULL DEFAULT 0,
    cashrec_PriceSum numeric(12,2) NOT NULL DEFAULT 0,
    cashrec_BankReceiptNumber varchar(50) NOT NULL DEFAULT '',
    cashrec_BankReceiptDate timestamp NULL,
    cashrec_WebCashReceiptId varchar(50) NOT NULL DEFAULT '',
    cashrec_WebDelivered sqlbit NOT NULL DEFAULT 0,
    cashrec_Date timestamp NOT NULL DEFAULT now()
);

-- a new reservation gets its TechId from its UniId and a number of the year and its UniId
CREATE OR REPLACE FUNCTION mwReservationSP_Insert(
    res_TechId integer,
    res_client_TechId_TourOperator integer,
    res_client_TechId_Sales integer,
    res_curr_UniId integer,
    res_user_TechId integer,
    res_office_TechId integer,
    res_resstat_UniId integer,
    res_restype_UniId integer,
    res_program_UniId integer,
    res_Number varchar(10),
    res_SubNumber varchar(50),
    res_PositionNumber varchar(50),
    res_DateFrom timestamp,
    res_DateTo timestamp,
    res_ConditionalDate timestamp,
    res_DeadlineDate timestamp,
    res_Adult smallint,
    res_Child smallint,
    res_Infant smallint,
    res_Comment varchar(2000),
    res_ClientName varchar(50),
    res_ClientPostCode varchar(8),
    res_ClientCity varchar(50),
    res_ClientAddress varchar(100),
    res_ClientCountry_UniId integer,
    res_ClientPhone varchar(20),
    res_ClientMobile varchar(20),
    res_ClientMail varchar(100),
    res_Accomodation varchar(50),
    res_AdvancementPercent integer,
    res_AdvancementDateDifference integer,
    res_Price numeric(12,2),
    res_Brokerage numeric(12,2),
    res_ClientTaxNumber varchar(50),
    res_WebReservationNumber varchar(50),
    res_WebReservationId varchar(50),
    res_UDID1 varchar(50),
    res_UDID2 varchar(50),
    res_UDID3 varchar(50),
    res_Break1 varchar(50),
    res_Break2 varchar(50),
    res_Break3 varchar(50),
    res_ImportFile varchar(50),
    res_ImportDate timestamp,
    res_MISRC varchar(30),
    res_PseudoCityCode varchar(50),
    res_LongComment text,
    res_HotelChainCode varchar(50),
    res_HotelPropId varchar(20)) RETURNS SETOF istReservation LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    INSERT INTO istReservation (res_TechId, res_client_TechId_TourOperator, res_client_TechId_Sales, res_curr_UniId, res_user_TechId, res_office_TechId, res_resstat_UniId, res_restype_UniId, res_program_UniId, res_Number, res_SubNumber, res_PositionNumber, res_DateFrom, res_DateTo, res_ConditionalDate, res_DeadlineDate, res_Adult, res_Child, res_Infant, res_Comment, res_ClientName, res_ClientPostCode, res_ClientCity, res_ClientAddress, res_ClientCountry_UniId, res_ClientPhone, res_ClientMobile, res_ClientMail, res_Accomodation, res_AdvancementPercent, res_AdvancementDateDifference, res_Price, res_Brokerage, res_ClientTaxNumber, res_WebReservationNumber, res_WebReservationId, res_UDID1, res_UDID2, res_UDID3, res_Break1, res_Break2, res_Break3, res_ImportFile, res_ImportDate, res_MISRC, res_PseudoCityCode, res_LongComment, res_HotelChainCode, res_HotelPropId)
    VALUES (COALESCE(res_TechId, 0),
            COALESCE(res_client_TechId_TourOperator, 0),
            COALESCE(res_client_TechId_Sales, 0),
            COALESCE(res_curr_UniId, 0),
            COALESCE(res_user_TechId, 0),
            COALESCE(res_office_TechId, 0),
            COALESCE(res_resstat_UniId, 10),
            COALESCE(res_restype_UniId, 0),
            COALESCE(res_program_UniId, 0),
            COALESCE(res_Number, ''),
            COALESCE(res_SubNumber, '01'),
            COALESCE(res_PositionNumber, ''),
            res_DateFrom,
            res_DateTo,
            res_ConditionalDate,
            res_DeadlineDate,
            COALESCE(res_Adult, 0),
            COALESCE(res_Child, 0),
            COALESCE(res_Infant, 0),
            COALESCE(res_Comment, ''),
            COALESCE(res_ClientName, ''),
            COALESCE(res_ClientPostCode, ''),
            COALESCE(res_ClientCity, ''),
            COALESCE(res_ClientAddress, ''),
            COALESCE(res_ClientCountry_UniId, 0),
            COALESCE(res_ClientPhone, ''),
            COALESCE(res_ClientMobile, ''),
            COALESCE(res_ClientMail, ''),
            COALESCE(res_Accomodation, ''),
            COALESCE(res_AdvancementPercent, 0),
            COALESCE(res_AdvancementDateDifference, 0),
            COALESCE(res_Price, 0),
            COALESCE(res_Brokerage, 0),
            COALESCE(res_ClientTaxNumber, ''),
            COALESCE(res_WebReservationNumber, ''),
            COALESCE(res_WebReservationId, ''),
            COALESCE(res_UDID1, ''),
            COALESCE(res_UDID2, ''),
            COALESCE(res_UDID3, ''),
            COALESCE(res_Break1, ''),
            COALESCE(res_Break2, ''),
            COALESCE(res_Break3, ''),
            COALESCE(res_ImportFile, ''),
            res_ImportDate,
            COALESCE(res_MISRC, ''),
            COALESCE(res_PseudoCityCode, ''),
            COALESCE(res_LongComment, ''),
            COALESCE(res_HotelChainCode, ''),
            COALESCE(res_HotelPropId, ''))
    RETURNING istReservation.res_UniId INTO new_id;
    UPDATE istReservation AS t SET
        res_TechId = CASE WHEN t.res_TechId > 0 THEN t.res_TechId ELSE t.res_UniId END,
        res_Number = CASE WHEN t.res_Number <> '' THEN t.res_Number ELSE to_char(now(), 'YY') || lpad(t.res_UniId::text, 6, '0') END
    WHERE t.res_UniId = new_id;
    RETURN QUERY SELECT * FROM istReservation t WHERE t.res_UniId = new_id;
END $$;

-- a modification is the reservation's next version (res_SubNumber 01, 02, ...)
CREATE OR REPLACE FUNCTION mwReservationSP_Update(
    Original_res_UniId integer,
    res_UniId integer,
    res_TechId integer,
    res_client_TechId_TourOperator integer,
    res_client_TechId_Sales integer,
    res_curr_UniId integer,
    res_program_UniId integer,
    res_Number varchar(10),
    res_PositionNumber varchar(50),
    res_DateFrom timestamp,
    res_DateTo timestamp,
    res_ConditionalDate timestamp,
    res_DeadlineDate timestamp,
    res_Adult smallint,
    res_Child smallint,
    res_Infant smallint,
    res_Comment varchar(2000),
    res_ClientName varchar(50),
    res_ClientPostCode varchar(8),
    res_ClientCity varchar(50),
    res_ClientAddress varchar(100),
    res_ClientCountry_UniId integer,
    res_ClientPhone varchar(20),
    res_ClientMobile varchar(20),
    res_ClientMail varchar(100),
    res_Accomodation varchar(50),
    res_Price numeric(12,2),
    res_Brokerage numeric(12,2),
    res_ClientTaxNumber varchar(50),
    res_WebReservationNumber varchar(50),
    res_WebReservationId varchar(50),
    res_InsurancePrice numeric(12,2),
    res_InsurancePrice2 numeric(12,2)) RETURNS SETOF istReservation LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE istReservation AS t SET
        res_TechId = COALESCE(res_TechId, 0),
        res_client_TechId_TourOperator = COALESCE(res_client_TechId_TourOperator, 0),
        res_client_TechId_Sales = COALESCE(res_client_TechId_Sales, 0),
        res_curr_UniId = COALESCE(res_curr_UniId, 0),
        res_program_UniId = COALESCE(res_program_UniId, 0),
        res_Number = COALESCE(res_Number, ''),
        res_PositionNumber = COALESCE(res_PositionNumber, ''),
        res_DateFrom = res_DateFrom,
        res_DateTo = res_DateTo,
        res_ConditionalDate = res_ConditionalDate,
        res_DeadlineDate = res_DeadlineDate,
        res_Adult = COALESCE(res_Adult, 0),
        res_Child = COALESCE(res_Child, 0),
        res_Infant = COALESCE(res_Infant, 0),
        res_Comment = COALESCE(res_Comment, ''),
        res_ClientName = COALESCE(res_ClientName, ''),
        res_ClientPostCode = COALESCE(res_ClientPostCode, ''),
        res_ClientCity = COALESCE(res_ClientCity, ''),
        res_ClientAddress = COALESCE(res_ClientAddress, ''),
        res_ClientCountry_UniId = COALESCE(res_ClientCountry_UniId, 0),
        res_ClientPhone = COALESCE(res_ClientPhone, ''),
        res_ClientMobile = COALESCE(res_ClientMobile, ''),
        res_ClientMail = COALESCE(res_ClientMail, ''),
        res_Accomodation = COALESCE(res_Accomodation, ''),
        res_Price = COALESCE(res_Price, 0),
        res_Brokerage = COALESCE(res_Brokerage, 0),
        res_ClientTaxNumber = COALESCE(res_ClientTaxNumber, ''),
        res_WebReservationNumber = COALESCE(res_WebReservationNumber, ''),
        res_WebReservationId = COALESCE(res_WebReservationId, ''),
        res_InsurancePrice = COALESCE(res_InsurancePrice, 0),
        res_InsurancePrice2 = COALESCE(res_InsurancePrice2, 0),
        res_SubNumber = lpad((CASE WHEN t.res_SubNumber ~ '^[0-9]+$' THEN t.res_SubNumber::integer ELSE 0 END + 1)::text, 2, '0')
    WHERE t.res_UniId = Original_res_UniId;
    RETURN QUERY SELECT * FROM istReservation t WHERE t.res_UniId = Original_res_UniId;
END $$;

CREATE OR REPLACE FUNCTION mwReservationDetailSP_Insert(
    resdet_res_TechId integer,
    resdet_Name varchar(100),
    resdet_PriceGross numeric(12,2),
    resdet_Brokerage numeric(12,2),
    resdet_Person integer,
    resdet_Amount integer,
    resdet_PriceVAT numeric(12,2),
    resdet_unittype_UniId integer,
    resdet_DateFrom timestamp,
    resdet_DateTo timestamp,
    resdet_realizeservice_TechId integer,
    resdet_client_TechId integer,
    resdet_Invoiceable smallint,
    resdet_Insured smallint,
    resdet_Margin numeric(12,2),
    resdet_resturn_UniId integer,
    resdet_PriceSum numeric(12,2),
    resdet_supplycurr_UniId integer) RETURNS SETOF istReservationDetail LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    INSERT INTO istReservationDetail (resdet_res_TechId, resdet_Name, resdet_PriceGross, resdet_Brokerage, resdet_Person, resdet_Amount, resdet_PriceVAT, resdet_unittype_UniId, resdet_DateFrom, resdet_DateTo, resdet_realizeservice_TechId, resdet_client_TechId, resdet_Invoiceable, resdet_Insured, resdet_Margin, resdet_resturn_UniId, resdet_PriceSum, resdet_supplycurr_UniId)
    VALUES (COALESCE(resdet_res_TechId, 0),
            COALESCE(resdet_Name, ''),
            COALESCE(resdet_PriceGross, 0),
            COALESCE(resdet_Brokerage, 0),
            COALESCE(resdet_Person, 1),
            COALESCE(resdet_Amount, 1),
            COALESCE(resdet_PriceVAT, 0),
            COALESCE(resdet_unittype_UniId, 0),
            resdet_DateFrom,
            resdet_DateTo,
            COALESCE(resdet_realizeservice_TechId, 0),
            COALESCE(resdet_client_TechId, 0),
            COALESCE(resdet_Invoiceable, 1),
            COALESCE(resdet_Insured, 0),
            COALESCE(resdet_Margin, 0),
            COALESCE(resdet_resturn_UniId, 0),
            COALESCE(resdet_PriceSum, 0),
            COALESCE(resdet_supplycurr_UniId, 0))
    RETURNING istReservationDetail.resdet_UniId INTO new_id;
    RETURN QUERY SELECT * FROM istReservationDetail t WHERE t.resdet_UniId = new_id;
END $$;

CREATE OR REPLACE FUNCTION istReservationDetailSP_Delete(
    Original_resdet_UniId integer) RETURNS TABLE (RowsAffected integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE n integer;
BEGIN
    UPDATE istReservationDetail AS t SET resdet_SysActive = 0 WHERE t.resdet_UniId = Original_resdet_UniId;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN QUERY SELECT n;
END $$;

CREATE OR REPLACE FUNCTION mwReservationPassengerSP_Insert(
    respass_pass_TechId integer,
    respass_res_TechId integer,
    respass_Name varchar(100),
    respass_DateOfBirth timestamp,
    respass_Main smallint,
    respass_WebId varchar(50)) RETURNS SETOF istReservationPassenger LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    INSERT INTO istReservationPassenger (respass_pass_TechId, respass_res_TechId, respass_Name, respass_DateOfBirth, respass_Main, respass_WebId)
    VALUES (COALESCE(respass_pass_TechId, 0),
            COALESCE(respass_res_TechId, 0),
            COALESCE(respass_Name, ''),
            respass_DateOfBirth,
            COALESCE(respass_Main, 0),
            COALESCE(respass_WebId, ''))
    RETURNING istReservationPassenger.respass_UniId INTO new_id;
    RETURN QUERY SELECT * FROM istReservationPassenger t WHERE t.respass_UniId = new_id;
END $$;

CREATE OR REPLACE FUNCTION mwReservationPassengerSP_Update(
    Original_respass_UniId integer,
    respass_pass_TechId integer,
    respass_res_TechId integer,
    respass_Name varchar(100),
    respass_DateOfBirth timestamp,
    respass_Main smallint,
    respass_WebId varchar(50)) RETURNS SETOF istReservationPassenger LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE istReservationPassenger AS t SET
        respass_pass_TechId = COALESCE(respass_pass_TechId, 0),
        respass_res_TechId = COALESCE(respass_res_TechId, 0),
        respass_Name = COALESCE(respass_Name, ''),
        respass_DateOfBirth = respass_DateOfBirth,
        respass_Main = COALESCE(respass_Main, 0),
        respass_WebId = COALESCE(respass_WebId, '')
    WHERE t.respass_UniId = Original_respass_UniId;
    RETURN QUERY SELECT * FROM istReservationPassenger t WHERE t.respass_UniId = Original_respass_UniId;
END $$;

CREATE OR REPLACE FUNCTION istReservationPassengerSP_Delete(
    Original_respass_UniId integer) RETURNS TABLE (RowsAffected integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE n integer;
BEGIN
    UPDATE istReservationPassenger AS t SET respass_SysActive = 0 WHERE t.respass_UniId = Original_respass_UniId;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN QUERY SELECT n;
END $$;

CREATE OR REPLACE FUNCTION istReservationTurnSP_Insert(
    resturn_res_TechId integer,
    resturn_Name varchar(50),
    resturn_DateFrom timestamp,
    resturn_DateTo timestamp,
    resturn_SysActive smallint,
    resturn_HeadCount integer) RETURNS SETOF istReservationTurn LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    INSERT INTO istReservationTurn (resturn_res_TechId, resturn_Name, resturn_DateFrom, resturn_DateTo, resturn_SysActive, resturn_HeadCount)
    VALUES (COALESCE(resturn_res_TechId, 0),
            COALESCE(resturn_Name, ''),
            resturn_DateFrom,
            resturn_DateTo,
            COALESCE(resturn_SysActive, 1),
            COALESCE(resturn_HeadCount, 0))
    RETURNING istReservationTurn.resturn_UniId INTO new_id;
    RETURN QUERY SELECT * FROM istReservationTurn t WHERE t.resturn_UniId = new_id;
END $$;

CREATE OR REPLACE FUNCTION istReservationTurnSP_Delete(
    Original_resturn_UniId integer) RETURNS TABLE (RowsAffected integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE n integer;
BEGIN
    UPDATE istReservationTurn AS t SET resturn_SysActive = 0 WHERE t.resturn_UniId = Original_resturn_UniId;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN QUERY SELECT n;
END $$;

CREATE OR REPLACE FUNCTION istReservationPassengerTurnSP_Insert(
    respassturn_SysActive smallint,
    respassturn_res_TechId integer,
    respassturn_respass_UniId integer,
    respassturn_resturn_UniId integer,
    respassturn_accom_UniId integer,
    respassturn_roomtype_UniId integer,
    respassturn_supply_UniId integer,
    respassturn_transtype_UniId integer) RETURNS SETOF istReservationPassengerTurn LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    INSERT INTO istReservationPassengerTurn (respassturn_SysActive, respassturn_res_TechId, respassturn_respass_UniId, respassturn_resturn_UniId, respassturn_accom_UniId, respassturn_roomtype_UniId, respassturn_supply_UniId, respassturn_transtype_UniId)
    VALUES (COALESCE(respassturn_SysActive, 1),
            COALESCE(respassturn_res_TechId, 0),
            COALESCE(respassturn_respass_UniId, 0),
            COALESCE(respassturn_resturn_UniId, 0),
            COALESCE(respassturn_accom_UniId, 0),
            COALESCE(respassturn_roomtype_UniId, 0),
            COALESCE(respassturn_supply_UniId, 0),
            COALESCE(respassturn_transtype_UniId, 0))
    RETURNING istReservationPassengerTurn.respassturn_UniId INTO new_id;
    RETURN QUERY SELECT * FROM istReservationPassengerTurn t WHERE t.respassturn_UniId = new_id;
END $$;

CREATE OR REPLACE FUNCTION istReservationPassengerTurnSP_Delete(
    Original_respassturn_UniId integer) RETURNS TABLE (RowsAffected integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE n integer;
BEGIN
    UPDATE istReservationPassengerTurn AS t SET respassturn_SysActive = 0 WHERE t.respassturn_UniId = Original_respassturn_UniId;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN QUERY SELECT n;
END $$;

-- the active program of that name (and code, when one is given), or a new one; a program without a
-- code gets "P" and its id, since the position number is built from the program code; the id comes
-- back as a one-row result, as ExecuteScalar reads it
CREATE OR REPLACE FUNCTION mwProgramSP_Insert(
    prog_Name varchar(100),
    prog_Code varchar(20),
    country_Code varchar(10)) RETURNS TABLE (prog_UniId integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE id integer;
BEGIN
    SELECT p.prog_UniId INTO id FROM istProgram p
    WHERE p.prog_SysActive = 1 AND p.prog_Name = prog_Name AND (COALESCE(prog_Code, '') = '' OR p.prog_Code = prog_Code)
    ORDER BY p.prog_UniId LIMIT 1;
    IF id IS NULL THEN
        INSERT INTO istProgram (prog_Name, prog_Code, prog_country_UniId)
        VALUES (prog_Name, COALESCE(prog_Code, ''),
                COALESCE((SELECT c.country_UniId FROM istCountry c WHERE c.country_SysActive = 1 AND c.country_Code = upper(country_Code) LIMIT 1), 0))
        RETURNING istProgram.prog_UniId INTO id;
        UPDATE istProgram AS t SET prog_Code = 'P' || t.prog_UniId WHERE t.prog_UniId = id AND t.prog_Code = '';
    END IF;
    RETURN QUERY SELECT id;
END $$;

-- a web cash receipt belongs to an existing reservation; its number runs per cash register
CREATE OR REPLACE FUNCTION mwCashreceiptSP_Insert(
    cashrec_cashreg_UniId integer,
    cashrec_office_TechId integer,
    cashrec_user_TechId integer,
    cashrec_res_TechId integer,
    cashrec_Name varchar(50),
    cashrec_curr_UniId integer,
    cashrec_PriceSum numeric(12,2),
    cashrec_BankReceiptNumber varchar(50),
    cashrec_BankReceiptDate timestamp,
    cashrec_WebCashReceiptId varchar(50)) RETURNS SETOF istCashReceipt LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    IF NOT EXISTS (SELECT 1 FROM istReservation r WHERE r.res_SysActive = 1 AND r.res_TechId = cashrec_res_TechId) THEN
        RAISE EXCEPTION 'A befizetés foglalása nem található: Web_CashReceipt_ID %', cashrec_WebCashReceiptId;
    END IF;
    INSERT INTO istCashReceipt (cashrec_cashreg_UniId, cashrec_office_TechId, cashrec_user_TechId, cashrec_res_TechId, cashrec_Name, cashrec_curr_UniId, cashrec_PriceSum, cashrec_BankReceiptNumber, cashrec_BankReceiptDate, cashrec_WebCashReceiptId)
    VALUES (COALESCE(cashrec_cashreg_UniId, 0),
            COALESCE(cashrec_office_TechId, 0),
            COALESCE(cashrec_user_TechId, 0),
            COALESCE(cashrec_res_TechId, 0),
            COALESCE(cashrec_Name, ''),
            COALESCE(cashrec_curr_UniId, 0),
            COALESCE(cashrec_PriceSum, 0),
            COALESCE(cashrec_BankReceiptNumber, ''),
            cashrec_BankReceiptDate,
            COALESCE(cashrec_WebCashReceiptId, ''))
    RETURNING istCashReceipt.cashrec_UniId INTO new_id;
    UPDATE istCashReceipt AS t SET
        cashrec_Number = (SELECT count(*) FROM istCashReceipt c WHERE c.cashrec_cashreg_UniId = t.cashrec_cashreg_UniId AND c.cashrec_UniId <= t.cashrec_UniId)::text
    WHERE t.cashrec_UniId = new_id;
    RETURN QUERY SELECT * FROM istCashReceipt t WHERE t.cashrec_UniId = new_id;
END $$;
