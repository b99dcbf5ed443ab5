-- Bookkeeping to Libra: what 006's BookkeepingSender and 004's LibraSender read and write.
-- The invoices and cash receipts not yet delivered (isvBookkeeping_LibraInvoice, -CashReceipt) with their
-- lines (…Detail), the delivery marks of istInvoice / istCashReceipt, the client's Libra code, the travel
-- agency's switch that Globals.IsLibraBookkeepingEnabledByTravelAgency reads, and event 141.
-- Its name sorts after sales.sql, reservation.sql and tax-navxml.sql, whose tables and columns it reads.
SET search_path = dbo, public;

ALTER TABLE istTravelAgency
    ADD COLUMN IF NOT EXISTS trag_IsLibraSending sqlbit NOT NULL DEFAULT 0;

-- the Libra ID of the cash buyers' client (documents without a client of istClient)
ALTER TABLE istCenterSettings
    ADD COLUMN IF NOT EXISTS center_LibraClientCodeKP varchar(50) NOT NULL DEFAULT '';

-- LibraSender looks a client up by client_UniId (the row's id) and keeps its Libra code
ALTER TABLE istClient
    ADD COLUMN IF NOT EXISTS client_UniId integer GENERATED ALWAYS AS (client_TechId) STORED,
    ADD COLUMN IF NOT EXISTS client_LibraCode varchar(50) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_Code varchar(20) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_TaxNumber varchar(50) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_CountryCode varchar(2) NOT NULL DEFAULT 'HU',
    ADD COLUMN IF NOT EXISTS client_PostCode varchar(10) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_City varchar(100) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_Address varchar(255) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_AccountNumber varchar(50) NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS client_BookingCode varchar(20) NOT NULL DEFAULT '';

ALTER TABLE istInvoice
    ADD COLUMN IF NOT EXISTS inv_client_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS inv_DeliveredID varchar(50) NOT NULL DEFAULT '';

ALTER TABLE istCashReceipt
    ADD COLUMN IF NOT EXISTS cashrec_client_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_Delivered sqlbit NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_DeliveredDate timestamp(3) NULL,
    ADD COLUMN IF NOT EXISTS cashrec_DeliveredID varchar(50) NOT NULL DEFAULT '';

INSERT INTO istEventType (eventtype_UniId, eventtype_Name)
SELECT 141, 'Bookkeeping sent to Libra' WHERE NOT EXISTS (SELECT 1 FROM istEventType WHERE eventtype_UniId = 141);

-- the issuer (the active centre) and the buyer's columns that both header views share
CREATE OR REPLACE VIEW isvBookkeeping_LibraParty AS
SELECT c.center_UniId,
       COALESCE(NULLIF(c.center_Country, ''), 'HU')::varchar AS CenterCountryCode,
       COALESCE(c.center_PostCode, '')::varchar AS CenterPostCode,
       COALESCE(c.center_City, '')::varchar AS CenterCity,
       COALESCE(c.center_Address, '')::varchar AS CenterAddress,
       ''::varchar AS CenterAccountNumber,
       COALESCE((SELECT s.center_LibraClientCodeKP FROM istCenterSettings s ORDER BY s.centersettings_UniId LIMIT 1), '')::varchar AS ClientCodeKP,
       COALESCE(c.center_InvoiceDeadLine, 0) AS DeadLine
FROM istCenter c
WHERE c.center_SysActive = 1;

-- issued invoices (payment requests are not booked) not yet delivered; a storno (inv_inv_UniId_Storno) is
-- sent as a cancellation of its original's Libra document, so it waits until the original is delivered
CREATE OR REPLACE VIEW isvBookkeeping_LibraInvoice AS
SELECT i.inv_UniId,
       CAST(CASE WHEN i.inv_inv_UniId_Storno > 0 THEN 1 ELSE 0 END AS sqlbit) AS IsStorno,
       COALESCE(o.inv_DeliveredID, '')::varchar AS StornozottSzamlaID,
       COALESCE(o.inv_Number, '')::varchar AS Egyeb1,
       i.inv_client_UniId AS PartnerUniId,
       p.ClientCodeKP,
       COALESCE(NULLIF(cl.client_Code, ''), i.inv_client_UniId::varchar)::varchar AS ClientCode,
       i.inv_Name::varchar AS ClientName,
       i.inv_ClientTaxNumber::varchar AS ClientTaxNumber,
       i.inv_ClientCountryCode::varchar AS ClientCountryCode,
       i.inv_ClientPostCode::varchar AS ClientPostCode,
       i.inv_ClientCity::varchar AS ClientCity,
       i.inv_ClientAddress::varchar AS ClientAddress,
       COALESCE(cl.client_AccountNumber, '')::varchar AS ClientAccountNumber,
       COALESCE(NULLIF(cl.client_BookingCode, ''), '311')::varchar AS ClientBookingCode,
       p.CenterCountryCode, p.CenterPostCode, p.CenterCity, p.CenterAddress, p.CenterAccountNumber,
       'VS'::varchar AS Iktip_Kod, ''::varchar AS Ikt_T_Kod, 'N'::varchar AS Jell_Kod, 'S'::varchar AS SV,
       'I'::varchar AS Afabev, ''::varchar AS Csomag,
       COALESCE(i.inv_PositionNumber, '')::varchar AS Hivszam,
       i.inv_Number::varchar AS Bizszam,
       to_char(COALESCE(i.inv_FulFilmentDate, i.inv_MakeOutDate), 'YYYY.MM.DD')::varchar AS TeljDate,
       to_char(i.inv_MakeOutDate, 'YYYY.MM.DD')::varchar AS KDatDate,
       to_char(i.inv_MakeOutDate, 'YYYY.MM.DD')::varchar AS KeltDate,
       to_char(i.inv_MakeOutDate + p.DeadLine * interval '1 day', 'YYYY.MM.DD')::varchar AS EsedDate,
       to_char(COALESCE(i.inv_FulFilmentDate, i.inv_MakeOutDate), 'YYYY.MM.DD')::varchar AS AfabKDat,
       i.inv_paymode_UniId AS paymode_UniId,
       i.inv_PriceHUF::varchar AS Brutto,
       'S'::varchar AS Biztip, '1'::varchar AS Erv, ''::varchar AS Igaz
FROM istInvoice i
CROSS JOIN (SELECT * FROM isvBookkeeping_LibraParty ORDER BY center_UniId LIMIT 1) p
LEFT JOIN istClient cl ON cl.client_UniId = i.inv_client_UniId
LEFT JOIN istInvoice o ON o.inv_UniId = i.inv_inv_UniId_Storno
WHERE i.inv_SysActive = 1 AND i.inv_Delivered = 0 AND i.inv_invtype_UniId <> 3
  AND i.inv_Number <> '' AND i.inv_MakeOutDate IS NOT NULL
  AND (i.inv_inv_UniId_Storno = 0 OR o.inv_Delivered = 1);

-- a line: net and VAT in HUF, the rate from the two, revenue and VAT ledger accounts
CREATE OR REPLACE VIEW isvBookkeeping_LibraInvoiceDetail AS
SELECT d.invdet_inv_UniId AS inv_UniId,
       d.invdet_UniId,
       'T'::varchar AS Tipus,
       CASE WHEN d.invdet_NetPriceHUF <> 0 THEN round((d.invdet_GrossPriceHUF - d.invdet_NetPriceHUF) * 100 / d.invdet_NetPriceHUF)
            ELSE 0 END::integer AS Afa_Kulcs,
       d.invdet_NetPriceHUF AS Alap,
       d.invdet_GrossPriceHUF - d.invdet_NetPriceHUF AS Ado,
       d.invdet_Name::varchar AS Szoveg,
       ''::varchar AS Kod1,
       d.invdet_vat_UniId::varchar AS AfaTipus,
       '911'::varchar AS FokonyviSzam,
       '467'::varchar AS AfaFokonyviSzam,
       ''::varchar AS Minosit1,
       ''::varchar AS EMinosit1
FROM istInvoiceDetail d
ORDER BY d.invdet_UniId;

-- active cash receipts not yet delivered, the buyer from istClient or the receipt's name
CREATE OR REPLACE VIEW isvBookkeeping_LibraCashReceipt AS
SELECT r.cashrec_UniId,
       CAST(0 AS sqlbit) AS IsStorno,
       ''::varchar AS StornozottSzamlaID,
       ''::varchar AS Egyeb1,
       r.cashrec_client_UniId AS PartnerUniId,
       p.ClientCodeKP,
       COALESCE(NULLIF(cl.client_Code, ''), r.cashrec_client_UniId::varchar)::varchar AS ClientCode,
       COALESCE(NULLIF(cl.client_Name, ''), r.cashrec_Name)::varchar AS ClientName,
       COALESCE(cl.client_TaxNumber, '')::varchar AS ClientTaxNumber,
       COALESCE(cl.client_CountryCode, 'HU')::varchar AS ClientCountryCode,
       COALESCE(cl.client_PostCode, '')::varchar AS ClientPostCode,
       COALESCE(cl.client_City, '')::varchar AS ClientCity,
       COALESCE(cl.client_Address, '')::varchar AS ClientAddress,
       COALESCE(cl.client_AccountNumber, '')::varchar AS ClientAccountNumber,
       COALESCE(NULLIF(cl.client_BookingCode, ''), '311')::varchar AS ClientBookingCode,
       p.CenterCountryCode, p.CenterPostCode, p.CenterCity, p.CenterAddress, p.CenterAccountNumber,
       'PT'::varchar AS Iktip_Kod, ''::varchar AS Ikt_T_Kod, 'N'::varchar AS Jell_Kod, 'S'::varchar AS SV,
       ''::varchar AS Afabev, ''::varchar AS Csomag,
       r.cashrec_BankReceiptNumber::varchar AS Hivszam,
       r.cashrec_Number::varchar AS Bizszam,
       to_char(r.cashrec_Date, 'YYYY.MM.DD')::varchar AS TeljDate,
       to_char(r.cashrec_Date, 'YYYY.MM.DD')::varchar AS KDatDate,
       to_char(r.cashrec_Date, 'YYYY.MM.DD')::varchar AS KeltDate,
       to_char(r.cashrec_Date, 'YYYY.MM.DD')::varchar AS EsedDate,
       to_char(r.cashrec_Date, 'YYYY.MM.DD')::varchar AS AfabKDat,
       1 AS paymode_UniId,
       r.cashrec_PriceSum::varchar AS Brutto,
       'P'::varchar AS Biztip, '1'::varchar AS Erv, ''::varchar AS Igaz
FROM istCashReceipt r
CROSS JOIN (SELECT * FROM isvBookkeeping_LibraParty ORDER BY center_UniId LIMIT 1) p
LEFT JOIN istClient cl ON cl.client_UniId = r.cashrec_client_UniId
WHERE r.cashrec_SysActive = 1 AND r.cashrec_Storno = 0 AND r.cashrec_Delivered = 0 AND r.cashrec_Number <> '';

-- a cash receipt is one line: the sum paid in, no VAT, on the cash account
CREATE OR REPLACE VIEW isvBookkeeping_LibraCashReceiptDetail AS
SELECT r.cashrec_UniId,
       'T'::varchar AS Tipus,
       0 AS Afa_Kulcs,
       r.cashrec_PriceSum AS Alap,
       0::numeric AS Ado,
       ('Befizetés ' || r.cashrec_Number)::varchar AS Szoveg,
       ''::varchar AS Kod1,
       ''::varchar AS AfaTipus,
       '381'::varchar AS FokonyviSzam,
       ''::varchar AS AfaFokonyviSzam,
       ''::varchar AS Minosit1,
       ''::varchar AS EMinosit1
FROM istCashReceipt r;
