-- The agent's web jobs (006): cash receipts and reservations from the web portal, payments back to it.
-- Loaded after reservation.sql and sales.sql (istCashReceipt, istCashRegister, istReservation,
-- istCurrency, istTravelAgency and the cash register's type, which is the pay mode).

SET search_path = dbo, public;

-- Globals.IsWebReservationImportAllowed: whether the centre's travel agency takes reservations from the web
ALTER TABLE istTravelAgency
    ADD COLUMN IF NOT EXISTS trag_IsReservationImportAllowed sqlbit NOT NULL DEFAULT 0;

-- WebReservationCashSending: the active cash receipts of web reservations that the portal has not had yet
-- (made in the back office, not imported from the portal), with the receipt's and the reservation's currency
CREATE OR REPLACE VIEW isvReservationCashWeb AS
SELECT c.cashrec_UniId,
       c.cashrec_Number,
       c.cashrec_Name,
       c.cashrec_Date,
       c.cashrec_PriceSum,
       c.cashrec_PriceBase,
       c.cashrec_BankReceiptNumber,
       c.cashrec_BankReceiptDate,
       c.cashrec_WebCashReceiptId,
       r.res_WebReservationId,
       g.cashreg_cashregtype_UniId AS paymode_UniId,
       g.cashreg_InOut,
       cc.curr_Name,
       rc.curr_Name AS rescurrname
FROM istCashReceipt c
JOIN istReservation r ON r.res_TechId = c.cashrec_res_TechId AND r.res_SysActive = 1
JOIN istCashRegister g ON g.cashreg_UniId = c.cashrec_cashreg_UniId
JOIN istCurrency cc ON cc.curr_UniId = c.cashrec_curr_UniId
JOIN istCurrency rc ON rc.curr_UniId = r.res_curr_UniId
WHERE c.cashrec_SysActive = 1 AND c.cashrec_WebDelivered = 0 AND c.cashrec_WebCashReceiptId = ''
  AND r.res_WebReservationId <> '';
