-- B2C and B2B web-shop reservations in the agent (006: nu3b2cParser, nu3b2bParser, b2xReservationImport).
-- Loaded after reservation.sql (name order), whose reservation tables it extends: the programme's services
-- and prices the B2C parser reads through isvReservationService_B2C, the contingents it books, the
-- commission zones, and the procedures the import calls. A procedure is a function of the same name
-- whose parameters are the procedure's without "@"; an insert returns the new row's id first.

SET search_path = dbo, public;

ALTER TABLE istTravelAgency ADD COLUMN IF NOT EXISTS trag_trag_UniId integer NOT NULL DEFAULT 0;

CREATE TABLE IF NOT EXISTS istCatalog (
    catalog_UniId serial PRIMARY KEY,
    catalog_SysActive sqlbit NOT NULL DEFAULT 1,
    catalog_Code varchar(20) NOT NULL DEFAULT '',
    catalog_Name varchar(100) NOT NULL DEFAULT ''
);

-- accommodations, their room types and supplies
CREATE TABLE IF NOT EXISTS istAccomodation (
    accom_UniId serial PRIMARY KEY,
    accom_SysActive sqlbit NOT NULL DEFAULT 1,
    accom_Code varchar(20) NOT NULL DEFAULT '',
    accom_Name varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istRoomType (
    roomtype_UniId serial PRIMARY KEY,
    roomtype_Name varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istAccomodationRoomType (
    accomroomtype_UniId serial PRIMARY KEY,
    accomroomtype_SysActive sqlbit NOT NULL DEFAULT 1,
    accomroomtype_accom_UniId integer NOT NULL DEFAULT 0,
    accomroomtype_roomtype_UniId integer NOT NULL DEFAULT 0,
    accomroomtype_Bed integer NOT NULL DEFAULT 0,
    accomroomtype_ExtraBed integer NOT NULL DEFAULT 0,
    accomroomtype_DateHandler sqlbit NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS istSupply (
    supply_UniId serial PRIMARY KEY,
    supply_Name varchar(100) NOT NULL DEFAULT ''
);
-- rooms of a room type per night: accomcont_Amount in all, accomcont_Booked taken
CREATE TABLE IF NOT EXISTS istAccomodationCont (
    accomcont_UniId serial PRIMARY KEY,
    accomcont_SysActive sqlbit NOT NULL DEFAULT 1,
    accomcont_accomroomtype_UniId integer NOT NULL DEFAULT 0,
    accomcont_Date timestamp NOT NULL,
    accomcont_Deleted sqlbit NOT NULL DEFAULT 0,
    accomcont_IsRequest sqlbit NOT NULL DEFAULT 0,
    accomcont_IsCont sqlbit NOT NULL DEFAULT 1,
    accomcont_Amount integer NOT NULL DEFAULT 0,
    accomcont_Booked integer NOT NULL DEFAULT 0,
    accomcont_DateGuarantee timestamp NULL,
    accomcont_Guarantee sqlbit NOT NULL DEFAULT 0
);
-- places of a head-count contingent for a period
CREATE TABLE IF NOT EXISTS istHeadCountCont (
    headcont_UniId serial PRIMARY KEY,
    headcont_SysActive sqlbit NOT NULL DEFAULT 1,
    headcont_headcount_UniId integer NOT NULL DEFAULT 0,
    headcont_DateFrom timestamp NOT NULL,
    headcont_DateTo timestamp NOT NULL,
    headcont_Amount integer NOT NULL DEFAULT 0,
    headcont_Booked integer NOT NULL DEFAULT 0
);

-- transport: types, lines, their stations and stages, and the seats of a line's departure (on each stage)
CREATE TABLE IF NOT EXISTS istTransportType (
    transtype_UniId serial PRIMARY KEY,
    transtype_SysActive sqlbit NOT NULL DEFAULT 1,
    transtype_Name varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istTransportGroup (
    transgroup_UniId serial PRIMARY KEY,
    transgroup_Name varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istTransportLine (
    transline_UniId serial PRIMARY KEY,
    transline_SysActive sqlbit NOT NULL DEFAULT 1,
    transline_transtype_UniId integer NOT NULL DEFAULT 0,
    transline_Number varchar(20) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istTransportStation (
    transstation_UniId serial PRIMARY KEY,
    transstation_SysActive sqlbit NOT NULL DEFAULT 1,
    transstation_transline_UniId integer NOT NULL DEFAULT 0,
    transstation_Name varchar(100) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istTransportStage (
    transstage_UniId serial PRIMARY KEY,
    transstage_SysActive sqlbit NOT NULL DEFAULT 1,
    transstage_transstation_UniId_Departure integer NOT NULL DEFAULT 0,
    transstage_transstation_UniId_Arrival integer NOT NULL DEFAULT 0,
    transstage_Number integer NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS istTransportCont (
    transcont_UniId serial PRIMARY KEY,
    transcont_SysActive sqlbit NOT NULL DEFAULT 1,
    transcont_transline_UniId integer NOT NULL DEFAULT 0,
    transcont_DateTimeFrom timestamp NULL,
    transcont_DateTimeTo timestamp NULL,
    transcont_Amount integer NOT NULL DEFAULT 0
);

-- a programme's services, their rules, units and prices
CREATE TABLE IF NOT EXISTS istServiceRule (
    servrule_UniId integer PRIMARY KEY,
    servrule_Name varchar(100) NOT NULL DEFAULT '',
    servrule_servruletype_UniId integer NOT NULL DEFAULT 0,
    servrule_MainBed sqlbit NOT NULL DEFAULT 0,
    servrule_ExtraBed sqlbit NOT NULL DEFAULT 0,
    servrule_Day sqlbit NOT NULL DEFAULT 0,
    servrule_WeekDays sqlbit NOT NULL DEFAULT 0,
    servrule_Other sqlbit NOT NULL DEFAULT 0,
    servrule_AdultNumber integer NOT NULL DEFAULT 0,
    servrule_ChildNumber integer NOT NULL DEFAULT 0,
    servrule_ChildCounter integer NOT NULL DEFAULT 0,
    servrule_EachBedWithParent sqlbit NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS istUnitType (
    unittype_UniId integer PRIMARY KEY,
    unittype_Name varchar(50) NOT NULL DEFAULT '',
    unittype_Unit sqlbit NOT NULL DEFAULT 0,
    unittype_Night sqlbit NOT NULL DEFAULT 0,
    unittype_Day sqlbit NOT NULL DEFAULT 0,
    unittype_Trip sqlbit NOT NULL DEFAULT 0,
    unittype_Person sqlbit NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS istProgramService (
    progserv_UniId serial PRIMARY KEY,
    progserv_SysActive sqlbit NOT NULL DEFAULT 1,
    progserv_prog_UniId integer NOT NULL DEFAULT 0,
    progserv_Name varchar(100) NOT NULL DEFAULT '',
    progserv_Required sqlbit NOT NULL DEFAULT 0,
    progserv_servrule_UniId integer NOT NULL DEFAULT 0,
    progserv_unittype_UniId integer NOT NULL DEFAULT 0,
    progserv_servtype_UniId integer NOT NULL DEFAULT 0,
    progserv_transgroup_UniId integer NOT NULL DEFAULT 0,
    progserv_client_TechId integer NOT NULL DEFAULT 0,
    progserv_realizeservice_TechId integer NOT NULL DEFAULT 0,
    progserv_accom_UniId integer NOT NULL DEFAULT 0,
    progserv_accomroomtype_UniId integer NOT NULL DEFAULT 0,
    progserv_supply_UniId integer NOT NULL DEFAULT 0,
    progserv_headcount_UniId integer NOT NULL DEFAULT 0,
    progserv_Group varchar(50) NOT NULL DEFAULT '',
    progserv_SubGroup varchar(50) NOT NULL DEFAULT '',
    progserv_NonGroup varchar(50) NOT NULL DEFAULT '',
    progserv_Invoiceable sqlbit NOT NULL DEFAULT 1,
    progserv_Insured sqlbit NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS istServicePrice (
    servprice_UniId serial PRIMARY KEY,
    servprice_SysActive sqlbit NOT NULL DEFAULT 1,
    servprice_progserv_UniId integer NOT NULL DEFAULT 0,
    servprice_DateFrom timestamp NULL,
    servprice_DateTo timestamp NULL,
    servprice_PriceGross numeric(12,2) NOT NULL DEFAULT 0,
    servprice_PriceVAT numeric(12,2) NOT NULL DEFAULT 0,
    servprice_PricePercent integer NOT NULL DEFAULT 0,
    servprice_PricePercentBit sqlbit NOT NULL DEFAULT 0,
    servprice_Margin numeric(12,2) NOT NULL DEFAULT 0,
    servprice_SupplyPrice numeric(12,2) NOT NULL DEFAULT 0,
    servprice_pricecurr_UniId integer NOT NULL DEFAULT 0,
    servprice_supplycurr_UniId integer NOT NULL DEFAULT 0,
    servprice_brokzonename_UniId integer NOT NULL DEFAULT 0,
    servprice_Brokerage numeric(12,2) NOT NULL DEFAULT 0,
    servprice_BrokeragePercent numeric(6,2) NOT NULL DEFAULT 0,
    servprice_BrokeragePercentBit sqlbit NOT NULL DEFAULT 0,
    servprice_Monday sqlbit NOT NULL DEFAULT 1,
    servprice_Tuesday sqlbit NOT NULL DEFAULT 1,
    servprice_Wednesday sqlbit NOT NULL DEFAULT 1,
    servprice_Thursday sqlbit NOT NULL DEFAULT 1,
    servprice_Friday sqlbit NOT NULL DEFAULT 1,
    servprice_Saturday sqlbit NOT NULL DEFAULT 1,
    servprice_Sunday sqlbit NOT NULL DEFAULT 1,
    servprice_ExtensionFrom integer NOT NULL DEFAULT 0,
    servprice_ExtensionTo integer NOT NULL DEFAULT 0
);
-- a partner's commission (percent) in a commission zone
CREATE TABLE IF NOT EXISTS istBrokerageZone (
    brokzone_UniId serial PRIMARY KEY,
    brokzone_SysActive sqlbit NOT NULL DEFAULT 1,
    brokzone_client_TechId integer NOT NULL DEFAULT 0,
    brokzone_brokzonename_UniId integer NOT NULL DEFAULT 0,
    brokzone_Comission numeric(6,2) NOT NULL DEFAULT 0
);

-- the prices a web shop may book: active prices of active services of active programmes
CREATE OR REPLACE VIEW isvReservationService_B2C AS
SELECT ps.progserv_prog_UniId, ps.progserv_UniId, ps.progserv_Name, ps.progserv_Required, ps.progserv_transgroup_UniId,
       ps.progserv_client_TechId, ps.progserv_realizeservice_TechId, ps.progserv_Group, ps.progserv_SubGroup,
       ps.progserv_NonGroup, ps.progserv_Invoiceable, ps.progserv_Insured, ps.progserv_servtype_UniId,
       ps.progserv_accom_UniId AS accom_UniId, ps.progserv_supply_UniId, ps.progserv_headcount_UniId,
       sp.servprice_UniId, sp.servprice_DateFrom, sp.servprice_DateTo, sp.servprice_Margin, sp.servprice_PriceVAT,
       sp.servprice_PricePercentBit, sp.servprice_PriceGross, sp.servprice_PricePercent, sp.servprice_brokzonename_UniId,
       sp.servprice_Brokerage, sp.servprice_BrokeragePercent, sp.servprice_BrokeragePercentBit, sp.servprice_SupplyPrice,
       sp.servprice_pricecurr_UniId, sp.servprice_supplycurr_UniId, sp.servprice_Monday, sp.servprice_Tuesday,
       sp.servprice_Wednesday, sp.servprice_Thursday, sp.servprice_Friday, sp.servprice_Saturday, sp.servprice_Sunday,
       sp.servprice_ExtensionFrom, sp.servprice_ExtensionTo,
       sr.servrule_UniId, sr.servrule_Name, sr.servrule_servruletype_UniId, sr.servrule_MainBed, sr.servrule_ExtraBed,
       sr.servrule_Day, sr.servrule_WeekDays, sr.servrule_Other, sr.servrule_AdultNumber, sr.servrule_ChildNumber,
       sr.servrule_ChildCounter, sr.servrule_EachBedWithParent,
       ut.unittype_UniId, ut.unittype_Name, ut.unittype_Unit, ut.unittype_Night, ut.unittype_Day, ut.unittype_Trip, ut.unittype_Person,
       COALESCE(art.accomroomtype_UniId, 0) AS accomroomtype_UniId, COALESCE(art.accomroomtype_Bed, 0) AS accomroomtype_Bed,
       COALESCE(art.accomroomtype_ExtraBed, 0) AS accomroomtype_ExtraBed,
       COALESCE(art.accomroomtype_DateHandler, 0::sqlbit) AS accomroomtype_DateHandler,
       COALESCE(rt.roomtype_Name, '') AS roomtype_Name, COALESCE(tg.transgroup_Name, '') AS transgroup_Name,
       COALESCE(a.accom_Name, '') AS accom_Name, COALESCE(a.accom_Code, '') AS accom_Code,
       COALESCE(c.client_Name, '') AS client_Name, COALESCE(su.supply_Name, '') AS supply_Name,
       COALESCE(hc.headcont_UniId, 0) AS headcont_UniId,
       COALESCE(hc.headcont_Amount - hc.headcont_Booked, 0) AS headcount_Free,
       COALESCE((SELECT MIN(ac.accomcont_Amount - ac.accomcont_Booked) FROM istAccomodationCont ac
                 WHERE ac.accomcont_SysActive = 1 AND ac.accomcont_accomroomtype_UniId = art.accomroomtype_UniId
                   AND ac.accomcont_Date >= sp.servprice_DateFrom AND ac.accomcont_Date < sp.servprice_DateTo), 0)::varchar AS accomcont_Free,
       sp.servprice_PriceGross AS SumPrice, 0 AS Amount, 0 AS Selected
FROM istServicePrice sp
JOIN istProgramService ps ON ps.progserv_UniId = sp.servprice_progserv_UniId AND ps.progserv_SysActive = 1
JOIN istProgram p ON p.prog_UniId = ps.progserv_prog_UniId AND p.prog_SysActive = 1
JOIN istServiceRule sr ON sr.servrule_UniId = ps.progserv_servrule_UniId
JOIN istUnitType ut ON ut.unittype_UniId = ps.progserv_unittype_UniId
LEFT JOIN istAccomodationRoomType art ON art.accomroomtype_UniId = ps.progserv_accomroomtype_UniId
LEFT JOIN istRoomType rt ON rt.roomtype_UniId = art.accomroomtype_roomtype_UniId
LEFT JOIN istAccomodation a ON a.accom_UniId = ps.progserv_accom_UniId
LEFT JOIN istTransportGroup tg ON tg.transgroup_UniId = ps.progserv_transgroup_UniId
LEFT JOIN istClient c ON c.client_TechId = ps.progserv_client_TechId
LEFT JOIN istSupply su ON su.supply_UniId = ps.progserv_supply_UniId
LEFT JOIN istHeadCountCont hc ON hc.headcont_headcount_UniId = ps.progserv_headcount_UniId AND hc.headcont_SysActive = 1
     AND hc.headcont_DateFrom = sp.servprice_DateFrom AND hc.headcont_DateTo = sp.servprice_DateTo
WHERE sp.servprice_SysActive = 1;

-- what the import writes besides reservation.sql's columns
ALTER TABLE istReservationPassenger
    ADD COLUMN IF NOT EXISTS respass_Child sqlbit NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS respass_mister_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS respass_accom_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS respass_insdet_UniId integer NOT NULL DEFAULT 0;
ALTER TABLE istReservationDetail
    ADD COLUMN IF NOT EXISTS resdet_progserv_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_Discount numeric(12,2) NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_accom_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_transgroup_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_supply_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_DiscountPercent numeric(12,2) NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_DiscountPercentBit sqlbit NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_BrokeragePercent numeric(12,2) NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_BrokeragePercentBit sqlbit NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_SupplyPrice numeric(12,2) NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_servprice_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_Generated sqlbit NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_accomroomtype_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_ForeignName varchar(100) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS resdet_MarginPercent numeric(12,2) NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS resdet_MarginPercentBit sqlbit NOT NULL DEFAULT 0;

CREATE TABLE IF NOT EXISTS istReservationDetailCont (
    resdetcont_UniId serial PRIMARY KEY,
    resdetcont_SysActive sqlbit NOT NULL DEFAULT 1,
    resdetcont_resdet_UniId integer NOT NULL DEFAULT 0,
    resdetcont_transcont_UniId integer NOT NULL DEFAULT 0,
    resdetcont_transstage_UniId integer NOT NULL DEFAULT 0,
    resdetcont_HeadCount integer NOT NULL DEFAULT 0,
    resdetcont_accomcont_UniId integer NOT NULL DEFAULT 0,
    resdetcont_Amount integer NOT NULL DEFAULT 0,
    resdetcont_headcont_UniId integer NOT NULL DEFAULT 0,
    resdetcont_Request integer NOT NULL DEFAULT 0,
    resdetcont_Requested integer NOT NULL DEFAULT 0,
    resdetcont_Deleted integer NOT NULL DEFAULT 0,
    resdetcont_Status varchar(50) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS istReservationTransportStageGroup (
    restransstagegroup_UniId serial PRIMARY KEY,
    restransstagegroup_res_TechId integer NOT NULL DEFAULT 0,
    restransstagegroup_transcont_UniId integer NOT NULL DEFAULT 0,
    restransstagegroup_transstage_UniId integer NOT NULL DEFAULT 0,
    restransstagegroup_HeadCount integer NOT NULL DEFAULT 0
);
-- the web shop's XML of each imported reservation
CREATE TABLE IF NOT EXISTS istImportedReservationXML (
    impresxml_UniId serial PRIMARY KEY,
    impresxml_res_TechId integer NOT NULL DEFAULT 0,
    impresxml_String text NOT NULL DEFAULT '',
    impresxml_Date timestamp NOT NULL DEFAULT now()
);

-- a new reservation; its TechId is its UniId and its number one of the year and its UniId
CREATE OR REPLACE FUNCTION istReservationSP_Insert(
    res_SysActive smallint, res_TechId integer, res_client_TechId_TourOperator integer, res_client_TechId_Sales integer,
    res_user_TechId integer, res_office_TechId integer, res_curr_UniId integer, res_client_TechId integer,
    res_resstat_UniId integer, res_restype_UniId integer, res_program_UniId integer, res_catalog_UniId integer,
    res_transtype_UniId integer, res_Number varchar(10), res_NumberSales varchar(100), res_PositionNumber varchar(50),
    res_DateFrom timestamp, res_DateTo timestamp, res_BookingDate timestamp, res_ConditionalDate timestamp,
    res_DeadlineDate timestamp, res_Adult smallint, res_Child smallint, res_Infant smallint, res_Comment varchar(2000),
    res_Price numeric(12,2), res_Margin numeric(12,2), res_Brokerage numeric(12,2), res_Discount numeric(12,2),
    res_ContractPrinted smallint, res_VoucherPrinted smallint, res_OrderFormPrinted smallint, res_TravCondPrinted smallint,
    res_TravelTicketPrinted smallint, res_ClientName varchar(50), res_ClientPostCode varchar(8), res_ClientCity varchar(50),
    res_ClientAddress varchar(100), res_ClientCountry_UniId integer, res_ClientPhone varchar(20), res_ClientMobile varchar(20),
    res_ClientFax varchar(100), res_ClientMail varchar(100), res_Program varchar(100), res_ConfirmationPrinted smallint,
    res_SubNumber varchar(50), res_admin_TechId integer, res_orgstatus_UniId integer, res_Several smallint,
    res_Accomodation varchar(50), res_ResellerAgent smallint, res_ResellerConsignee smallint, res_media_UniId integer,
    res_StornoInsurance smallint, res_OnlyTransport smallint, res_ta_UniId integer, res_ClientEInvoiceMail varchar(100))
    RETURNS TABLE (new_res_TechId integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer;
BEGIN
    INSERT INTO istReservation (res_SysActive, res_TechId, res_client_TechId_TourOperator, res_client_TechId_Sales, res_user_TechId,
        res_office_TechId, res_curr_UniId, res_client_TechId, res_resstat_UniId, res_restype_UniId, res_program_UniId,
        res_catalog_UniId, res_transtype_UniId, res_Number, res_NumberSales, res_PositionNumber, res_DateFrom, res_DateTo,
        res_BookingDate, res_ConditionalDate, res_DeadlineDate, res_Adult, res_Child, res_Infant, res_Comment, res_Price,
        res_Margin, res_Brokerage, res_Discount, res_ContractPrinted, res_VoucherPrinted, res_OrderFormPrinted,
        res_TravCondPrinted, res_TravelTicketPrinted, res_ClientName, res_ClientPostCode, res_ClientCity, res_ClientAddress,
        res_ClientCountry_UniId, res_ClientPhone, res_ClientMobile, res_ClientFax, res_ClientMail, res_Program,
        res_ConfirmationPrinted, res_SubNumber, res_admin_TechId, res_orgstatus_UniId, res_Several, res_Accomodation,
        res_ResellerAgent, res_ResellerConsignee, res_media_UniId, res_StornoInsurance, res_OnlyTransport, res_ta_UniId,
        res_ClientEInvoiceMail)
    VALUES (COALESCE(res_SysActive, 1), COALESCE(res_TechId, 0), COALESCE(res_client_TechId_TourOperator, 0),
        COALESCE(res_client_TechId_Sales, 0), COALESCE(res_user_TechId, 0), COALESCE(res_office_TechId, 0),
        COALESCE(res_curr_UniId, 0), COALESCE(res_client_TechId, 0), COALESCE(res_resstat_UniId, 10),
        COALESCE(res_restype_UniId, 0), COALESCE(res_program_UniId, 0), COALESCE(res_catalog_UniId, 0),
        COALESCE(res_transtype_UniId, 0), COALESCE(res_Number, ''), COALESCE(res_NumberSales, ''),
        COALESCE(res_PositionNumber, ''), res_DateFrom, res_DateTo, res_BookingDate, res_ConditionalDate, res_DeadlineDate,
        COALESCE(res_Adult, 0), COALESCE(res_Child, 0), COALESCE(res_Infant, 0), COALESCE(res_Comment, ''),
        COALESCE(res_Price, 0), COALESCE(res_Margin, 0), COALESCE(res_Brokerage, 0), COALESCE(res_Discount, 0),
        COALESCE(res_ContractPrinted, 0), COALESCE(res_VoucherPrinted, 0), COALESCE(res_OrderFormPrinted, 0),
        COALESCE(res_TravCondPrinted, 0), COALESCE(res_TravelTicketPrinted, 0), COALESCE(res_ClientName, ''),
        COALESCE(res_ClientPostCode, ''), COALESCE(res_ClientCity, ''), COALESCE(res_ClientAddress, ''),
        COALESCE(res_ClientCountry_UniId, 0), COALESCE(res_ClientPhone, ''), COALESCE(res_ClientMobile, ''),
        COALESCE(res_ClientFax, ''), COALESCE(res_ClientMail, ''), COALESCE(res_Program, ''),
        COALESCE(res_ConfirmationPrinted, 0), COALESCE(res_SubNumber, '01'), COALESCE(res_admin_TechId, 0),
        COALESCE(res_orgstatus_UniId, 0), COALESCE(res_Several, 0), COALESCE(res_Accomodation, ''),
        COALESCE(res_ResellerAgent, 0), COALESCE(res_ResellerConsignee, 0), COALESCE(res_media_UniId, 0),
        COALESCE(res_StornoInsurance, 0), COALESCE(res_OnlyTransport, 0), COALESCE(res_ta_UniId, 0),
        COALESCE(res_ClientEInvoiceMail, ''))
    RETURNING istReservation.res_UniId INTO new_id;
    UPDATE istReservation AS t SET
        res_TechId = CASE WHEN t.res_TechId > 0 THEN t.res_TechId ELSE t.res_UniId END,
        res_Number = CASE WHEN t.res_Number <> '' THEN t.res_Number ELSE to_char(now(), 'YY') || lpad(t.res_UniId::text, 6, '0') END
    WHERE t.res_UniId = new_id;
    RETURN QUERY SELECT t.res_TechId FROM istReservation t WHERE t.res_UniId = new_id;
END $$;

CREATE OR REPLACE FUNCTION istReservationPassengerSP_Insert(
    respass_pass_TechId integer, respass_res_TechId integer, respass_Name varchar(100), respass_DateOfBirth timestamp,
    respass_Child smallint, respass_Main smallint, respass_SysActive smallint, respass_mister_UniId integer,
    respass_accom_UniId integer, respass_insdet_UniId integer) RETURNS TABLE (new_respass_UniId integer) LANGUAGE sql AS $$
    INSERT INTO istReservationPassenger (respass_pass_TechId, respass_res_TechId, respass_Name, respass_DateOfBirth, respass_Child,
        respass_Main, respass_SysActive, respass_mister_UniId, respass_accom_UniId, respass_insdet_UniId)
    VALUES (COALESCE(respass_pass_TechId, 0), respass_res_TechId, COALESCE(respass_Name, ''), respass_DateOfBirth,
        COALESCE(respass_Child, 0), COALESCE(respass_Main, 0), COALESCE(respass_SysActive, 1), COALESCE(respass_mister_UniId, 0),
        COALESCE(respass_accom_UniId, 0), COALESCE(respass_insdet_UniId, 0))
    RETURNING respass_UniId;
$$;

CREATE OR REPLACE FUNCTION istReservationDetailSP_Insert(
    resdet_res_TechId integer, resdet_progserv_UniId integer, resdet_Name varchar(100), resdet_PriceGross numeric(12,2),
    resdet_Margin numeric(12,2), resdet_Brokerage numeric(12,2), resdet_Person integer, resdet_Amount integer,
    resdet_PriceSum numeric(12,2), resdet_Discount numeric(12,2), resdet_SysActive smallint, resdet_PriceVAT numeric(12,2),
    resdet_unittype_UniId integer, resdet_DateFrom timestamp, resdet_DateTo timestamp, resdet_accom_UniId integer,
    resdet_transgroup_UniId integer, resdet_supply_UniId integer, resdet_realizeservice_TechId integer,
    resdet_client_TechId integer, resdet_DiscountPercent numeric(12,2), resdet_DiscountPercentBit smallint,
    resdet_BrokeragePercent numeric(12,2), resdet_BrokeragePercentBit smallint, resdet_SupplyPrice numeric(12,2),
    resdet_servprice_UniId integer, resdet_Invoiceable smallint, resdet_Insured smallint, resdet_Generated smallint,
    resdet_resturn_UniId integer, resdet_accomroomtype_UniId integer, resdet_supplycurr_UniId integer,
    resdet_ForeignName varchar(100), resdet_MarginPercent numeric(12,2), resdet_MarginPercentBit smallint)
    RETURNS TABLE (new_resdet_UniId integer) LANGUAGE sql AS $$
    INSERT INTO istReservationDetail (resdet_res_TechId, resdet_progserv_UniId, resdet_Name, resdet_PriceGross, resdet_Margin,
        resdet_Brokerage, resdet_Person, resdet_Amount, resdet_PriceSum, resdet_Discount, resdet_SysActive, resdet_PriceVAT,
        resdet_unittype_UniId, resdet_DateFrom, resdet_DateTo, resdet_accom_UniId, resdet_transgroup_UniId, resdet_supply_UniId,
        resdet_realizeservice_TechId, resdet_client_TechId, resdet_DiscountPercent, resdet_DiscountPercentBit,
        resdet_BrokeragePercent, resdet_BrokeragePercentBit, resdet_SupplyPrice, resdet_servprice_UniId, resdet_Invoiceable,
        resdet_Insured, resdet_Generated, resdet_resturn_UniId, resdet_accomroomtype_UniId, resdet_supplycurr_UniId,
        resdet_ForeignName, resdet_MarginPercent, resdet_MarginPercentBit)
    VALUES (resdet_res_TechId, COALESCE(resdet_progserv_UniId, 0), COALESCE(resdet_Name, ''), COALESCE(resdet_PriceGross, 0),
        COALESCE(resdet_Margin, 0), COALESCE(resdet_Brokerage, 0), COALESCE(resdet_Person, 1), COALESCE(resdet_Amount, 1),
        COALESCE(resdet_PriceSum, 0), COALESCE(resdet_Discount, 0), COALESCE(resdet_SysActive, 1), COALESCE(resdet_PriceVAT, 0),
        COALESCE(resdet_unittype_UniId, 0), resdet_DateFrom, resdet_DateTo, COALESCE(resdet_accom_UniId, 0),
        COALESCE(resdet_transgroup_UniId, 0), COALESCE(resdet_supply_UniId, 0), COALESCE(resdet_realizeservice_TechId, 0),
        COALESCE(resdet_client_TechId, 0), COALESCE(resdet_DiscountPercent, 0), COALESCE(resdet_DiscountPercentBit, 0),
        COALESCE(resdet_BrokeragePercent, 0), COALESCE(resdet_BrokeragePercentBit, 0), COALESCE(resdet_SupplyPrice, 0),
        COALESCE(resdet_servprice_UniId, 0), COALESCE(resdet_Invoiceable, 1), COALESCE(resdet_Insured, 0),
        COALESCE(resdet_Generated, 0), COALESCE(resdet_resturn_UniId, 0), COALESCE(resdet_accomroomtype_UniId, 0),
        COALESCE(resdet_supplycurr_UniId, 0), COALESCE(resdet_ForeignName, ''), COALESCE(resdet_MarginPercent, 0),
        COALESCE(resdet_MarginPercentBit, 0))
    RETURNING resdet_UniId;
$$;

CREATE OR REPLACE FUNCTION istReservationTransportStageGroupSP_Insert(
    restransstagegroup_transcont_UniId integer, restransstagegroup_transstage_UniId integer,
    restransstagegroup_HeadCount integer, restransstagegroup_res_TechId integer)
    RETURNS TABLE (new_restransstagegroup_UniId integer) LANGUAGE sql AS $$
    INSERT INTO istReservationTransportStageGroup (restransstagegroup_transcont_UniId, restransstagegroup_transstage_UniId,
        restransstagegroup_HeadCount, restransstagegroup_res_TechId)
    VALUES (COALESCE(restransstagegroup_transcont_UniId, 0), COALESCE(restransstagegroup_transstage_UniId, 0),
        COALESCE(restransstagegroup_HeadCount, 0), restransstagegroup_res_TechId)
    RETURNING restransstagegroup_UniId;
$$;

-- a service's hold on a contingent (rooms of a night, head-count places, seats of a departure on a stage). With
-- CheckCont set, a contingent that has not enough free (or no row at all) is not booked and the row comes
-- back with the status 'Nincs elég konti'; otherwise the contingent is booked and the status is 'OK'.
CREATE OR REPLACE FUNCTION istReservationDetailContSP_Insert(
    resdetcont_SysActive smallint, resdetcont_resdet_UniId integer, resdetcont_transcont_UniId integer,
    resdetcont_transstage_UniId integer, resdetcont_HeadCount integer, resdetcont_accomcont_UniId integer,
    resdetcont_Amount integer, resdetcont_headcont_UniId integer, resdetcont_Requested integer, resdetcont_Request integer,
    resdetcont_CheckCont integer) RETURNS SETOF istReservationDetailCont LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE new_id integer; enough boolean := true;
BEGIN
    IF COALESCE(resdetcont_CheckCont, 0) <> 0 THEN
        IF COALESCE(resdetcont_accomcont_UniId, 0) <> 0 THEN
            enough := enough AND COALESCE((SELECT c.accomcont_Amount - c.accomcont_Booked FROM istAccomodationCont c
                WHERE c.accomcont_UniId = resdetcont_accomcont_UniId AND c.accomcont_SysActive = 1 AND c.accomcont_Deleted = 0), 0)
                >= COALESCE(resdetcont_Amount, 0);
        END IF;
        IF COALESCE(resdetcont_headcont_UniId, 0) <> 0 THEN
            enough := enough AND COALESCE((SELECT c.headcont_Amount - c.headcont_Booked FROM istHeadCountCont c
                WHERE c.headcont_UniId = resdetcont_headcont_UniId AND c.headcont_SysActive = 1), 0) >= COALESCE(resdetcont_HeadCount, 0);
        END IF;
        IF COALESCE(resdetcont_transcont_UniId, 0) <> 0 THEN
            -- the seats of the departure on this stage, less those already held on it
            enough := enough AND COALESCE((SELECT c.transcont_Amount FROM istTransportCont c
                WHERE c.transcont_UniId = resdetcont_transcont_UniId AND c.transcont_SysActive = 1), 0)
                - (SELECT COALESCE(SUM(h.resdetcont_HeadCount), 0) FROM istReservationDetailCont h
                   WHERE h.resdetcont_SysActive = 1 AND h.resdetcont_Status = 'OK' AND h.resdetcont_transcont_UniId = resdetcont_transcont_UniId
                     AND h.resdetcont_transstage_UniId = resdetcont_transstage_UniId) >= COALESCE(resdetcont_HeadCount, 0);
        END IF;
    END IF;
    IF enough THEN
        UPDATE istAccomodationCont AS c SET accomcont_Booked = c.accomcont_Booked + COALESCE(resdetcont_Amount, 0)
            WHERE c.accomcont_UniId = resdetcont_accomcont_UniId;
        UPDATE istHeadCountCont AS c SET headcont_Booked = c.headcont_Booked + COALESCE(resdetcont_HeadCount, 0)
            WHERE c.headcont_UniId = resdetcont_headcont_UniId;
    END IF;
    INSERT INTO istReservationDetailCont (resdetcont_SysActive, resdetcont_resdet_UniId, resdetcont_transcont_UniId,
        resdetcont_transstage_UniId, resdetcont_HeadCount, resdetcont_accomcont_UniId, resdetcont_Amount,
        resdetcont_headcont_UniId, resdetcont_Requested, resdetcont_Request, resdetcont_Status)
    VALUES (COALESCE(resdetcont_SysActive, 1), COALESCE(resdetcont_resdet_UniId, 0), COALESCE(resdetcont_transcont_UniId, 0),
        COALESCE(resdetcont_transstage_UniId, 0), COALESCE(resdetcont_HeadCount, 0), COALESCE(resdetcont_accomcont_UniId, 0),
        COALESCE(resdetcont_Amount, 0), COALESCE(resdetcont_headcont_UniId, 0), COALESCE(resdetcont_Requested, 0),
        COALESCE(resdetcont_Request, 0), CASE WHEN enough THEN 'OK' ELSE 'Nincs elég konti' END)
    RETURNING istReservationDetailCont.resdetcont_UniId INTO new_id;
    RETURN QUERY SELECT * FROM istReservationDetailCont t WHERE t.resdetcont_UniId = new_id;
END $$;
