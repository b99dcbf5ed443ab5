-- 001's record classes: invoices with their lines, VAT rows and correction, cash receipts'
-- invoice and supplier links, suppliers, insurance invoices, the reservation functions, VAT look-ups,
-- agent jobs, template texts and languages. Loaded after the base schema and reservation.sql (whose
-- istReservation, istCashReceipt, istCashRegister, istVAT, istCurrency and istPositionNumberOption
-- it extends); tables another part already creates are only created here when missing.
-- A procedure is a function of the same name whose parameters are the procedure's without "@".

SET search_path = dbo, public;

-- what the cash-receipt sums read beyond reservation.sql's columns
ALTER TABLE istCashReceipt
    ADD COLUMN IF NOT EXISTS cashrec_inv_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_supp_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_insinv_UniId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_tokentype_techId integer NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_Storno sqlbit NOT NULL DEFAULT 0,
    ADD COLUMN IF NOT EXISTS cashrec_PriceBase numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE istCashRegister
    ADD COLUMN IF NOT EXISTS cashreg_cashregtype_UniId integer NOT NULL DEFAULT 1;
ALTER TABLE istReservationPassenger
    ADD COLUMN IF NOT EXISTS respass_insdet_UniId integer NOT NULL DEFAULT 0;

CREATE TABLE IF NOT EXISTS istTokenType (
    tokentype_UniId serial PRIMARY KEY,
    tokentype_Name varchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istCurrencyRate (
    currrate_UniId serial PRIMARY KEY,
    currrate_SysActive sqlbit NOT NULL DEFAULT 1,
    currrate_curr_UniId integer NOT NULL,
    currrate_Date timestamp(3) NULL,
    currrate_Amount integer NOT NULL DEFAULT 1,
    currrate_Rate numeric(12,4) NOT NULL DEFAULT 1
);

CREATE TABLE IF NOT EXISTS istInvoiceType (
    invtype_UniId integer PRIMARY KEY,
    invtype_Name varchar(50) NOT NULL DEFAULT ''
);
INSERT INTO istInvoiceType (invtype_UniId, invtype_Name)
SELECT v.id, v.name FROM (VALUES (1, 'Számla'), (2, 'Előlegszámla'), (3, 'Fizetésbekérő'), (4, 'Átterhelő számla')) AS v(id, name)
WHERE NOT EXISTS (SELECT 1 FROM istInvoiceType t WHERE t.invtype_UniId = v.id);

CREATE TABLE IF NOT EXISTS istInvoice (
    inv_UniId serial PRIMARY KEY,
    inv_SysActive sqlbit NOT NULL DEFAULT 1,
    inv_invtype_UniId integer NOT NULL DEFAULT 1,
    inv_res_TechId integer NOT NULL DEFAULT 0,
    inv_curr_UniId integer NOT NULL DEFAULT 0,
    inv_paymode_UniId integer NOT NULL DEFAULT 0,
    inv_user_UniId integer NOT NULL DEFAULT 0,
    inv_office_UniId integer NOT NULL DEFAULT 0,
    inv_center_UniId integer NOT NULL DEFAULT 0,
    inv_inv_UniId_Advance integer NOT NULL DEFAULT 0,
    inv_inv_UniId_Correction integer NOT NULL DEFAULT 0,
    inv_inv_UniId_Storno integer NOT NULL DEFAULT 0,
    inv_Number varchar(20) NOT NULL DEFAULT '',
    inv_Name varchar(100) NOT NULL DEFAULT '',
    inv_PositionNumber varchar(50) NULL,
    inv_MakeOutDate timestamp(3) NULL,
    inv_FulFilmentDate timestamp(3) NULL,
    inv_Price numeric(12,2) NOT NULL DEFAULT 0,
    inv_PriceHUF numeric(12,2) NOT NULL DEFAULT 0,
    inv_Premium sqlbit NOT NULL DEFAULT 0,
    inv_CommentHeader varchar(2000) NOT NULL DEFAULT '',
    inv_CommentFooter varchar(2000) NOT NULL DEFAULT '',
    inv_Printed sqlbit NOT NULL DEFAULT 0,
    inv_PrintCount integer NOT NULL DEFAULT 0,
    inv_StornoDate timestamp(3) NULL,
    inv_Delivered sqlbit NOT NULL DEFAULT 0,
    inv_DeliveredDate timestamp(3) NULL,
    inv_Generated sqlbit NOT NULL DEFAULT 0,
    inv_Report bytea NULL
);

CREATE TABLE IF NOT EXISTS istInvoiceDetail (
    invdet_UniId serial PRIMARY KEY,
    invdet_inv_UniId integer NOT NULL,
    invdet_stock_UniId integer NOT NULL DEFAULT 0,
    invdet_realserv_UniId integer NOT NULL DEFAULT 0,
    invdet_vat_UniId integer NOT NULL DEFAULT 0,
    invdet_ft_UniId integer NOT NULL DEFAULT 0,
    invdet_Name varchar(1000) NOT NULL DEFAULT '',
    invdet_Amount integer NOT NULL DEFAULT 1,
    invdet_NetPrice numeric(12,2) NOT NULL DEFAULT 0,
    invdet_NetPriceHUF numeric(12,2) NOT NULL DEFAULT 0,
    invdet_GrossPrice numeric(12,2) NOT NULL DEFAULT 0,
    invdet_GrossPriceHUF numeric(12,2) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istInvoiceVAT (
    invvat_UniId serial PRIMARY KEY,
    invvat_inv_UniId integer NOT NULL,
    invvat_vat_UniId integer NOT NULL DEFAULT 0,
    invvat_NetPrice numeric(12,2) NOT NULL DEFAULT 0,
    invvat_NetPriceHUF numeric(12,2) NOT NULL DEFAULT 0,
    invvat_VATPrice numeric(12,2) NOT NULL DEFAULT 0,
    invvat_VatPriceHUF numeric(12,2) NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istSupplierType (
    supptype_UniId serial PRIMARY KEY,
    supptype_Name varchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istSupplier (
    supp_UniId serial PRIMARY KEY,
    supp_SysActive sqlbit NOT NULL DEFAULT 1,
    supp_supptype_UniId integer NOT NULL DEFAULT 0,
    supp_res_TechId integer NOT NULL DEFAULT 0,
    supp_curr_UniId integer NOT NULL DEFAULT 0,
    supp_paymode_UniId integer NOT NULL DEFAULT 0,
    supp_Number varchar(50) NOT NULL DEFAULT '',
    supp_Name varchar(100) NOT NULL DEFAULT '',
    supp_PositionNumber varchar(50) NOT NULL DEFAULT '',
    supp_MakeOutDate timestamp(3) NULL,
    supp_Price numeric(12,2) NOT NULL DEFAULT 0,
    supp_Premium sqlbit NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istInsuranceDetail (
    insdet_UniId serial PRIMARY KEY,
    insdet_ins_UniId integer NOT NULL DEFAULT 0,
    insdet_Name varchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS istInsuranceInvoice (
    insinv_UniId serial PRIMARY KEY,
    insinv_res_TechId integer NOT NULL DEFAULT 0,
    insinv_curr_UniId integer NOT NULL DEFAULT 0,
    insinv_payment_UniId integer NOT NULL DEFAULT 0,
    insinv_Number varchar(20) NOT NULL DEFAULT '',
    insinv_Name varchar(100) NOT NULL DEFAULT '',
    insinv_Price numeric(12,2) NOT NULL DEFAULT 0,
    insinv_Report bytea NULL
);

CREATE TABLE IF NOT EXISTS istAgentJob (
    job_UniId serial PRIMARY KEY,
    job_Name varchar(100) NOT NULL DEFAULT '',
    job_Code varchar(50) NOT NULL UNIQUE,
    job_LastRun timestamp(3) NULL,
    job_Value integer NULL
);

CREATE TABLE IF NOT EXISTS istTemplateText (
    templtext_UniId serial PRIMARY KEY,
    templtext_Name varchar(100) NOT NULL DEFAULT '',
    templtext_Value text NULL,
    templtext_Length integer NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS istLanguage (
    lang_UniId serial PRIMARY KEY,
    lang_SysActive sqlbit NOT NULL DEFAULT 1,
    lang_Name varchar(50) NOT NULL DEFAULT ''
);
INSERT INTO istLanguage (lang_UniId, lang_Name)
SELECT 1, 'Magyar' WHERE NOT EXISTS (SELECT 1 FROM istLanguage WHERE lang_UniId = 1);

-- the next number of an invoice type in a currency and year: "<year>/<serial of six digits>", with "D"
-- before the serial for a foreign currency (any but HUF)
CREATE OR REPLACE FUNCTION dbo.GenerateInvoiceNumber(p_invtype integer, p_date timestamp, p_curr integer) RETURNS varchar
LANGUAGE sql VOLATILE AS $$
    SELECT p.prefix || lpad((COALESCE(max(substr(i.inv_Number, length(p.prefix) + 1)::integer), 0) + 1)::text, 6, '0')
    FROM (SELECT extract(year FROM p_date)::text || '/' || CASE WHEN (SELECT c.curr_Name FROM istCurrency c WHERE c.curr_UniId = p_curr) = 'HUF' THEN '' ELSE 'D' END AS prefix) p
    LEFT JOIN istInvoice i ON i.inv_invtype_UniId = p_invtype AND i.inv_curr_UniId = p_curr
        AND i.inv_Number ~ ('^' || p.prefix || '[0-9]+$')
    GROUP BY p.prefix
$$;

-- a copy of an invoice whose columns are then set from a T-SQL "column=expression, ..." list; gives the new id
CREATE OR REPLACE FUNCTION istInvoiceSP_Duplicate(inv_uniid_src integer, overrides text) RETURNS integer
LANGUAGE plpgsql AS $$
DECLARE
    new_id integer := nextval(pg_get_serial_sequence('dbo.istinvoice', 'inv_uniid'));
    sets text := overrides;
BEGIN
    INSERT INTO istInvoice
    SELECT (jsonb_populate_record(NULL::istInvoice, to_jsonb(i) || jsonb_build_object('inv_uniid', new_id))).*
    FROM istInvoice i WHERE i.inv_UniId = inv_uniid_src;
    IF NOT FOUND THEN RETURN 0; END IF;
    IF coalesce(trim(sets), '') <> '' THEN
        sets := regexp_replace(sets, '\[([A-Za-z0-9_]+)\]', '\1', 'g');
        sets := regexp_replace(sets, 'convert\s*\(\s*nvarchar\s*,([^,]+),\s*([0-9]+)\s*\)', 'convert_style(\1, \2)', 'gi');
        sets := regexp_replace(sets, '\mas\s+datetime\M', 'as timestamp(3)', 'gi');
        EXECUTE 'UPDATE istInvoice SET ' || sets || ' WHERE inv_UniId = ' || new_id;
    END IF;
    RETURN new_id;
END $$;

-- the lines of one invoice copied to another with their prices negated (the "original" lines of a
-- correction): the lines the T-SQL condition names (" AND (invdet_UniId=n OR invdet_UniId=m)"), or all
-- of them when it names none
CREATE OR REPLACE FUNCTION istInvoiceDetailSP_Duplicate(inv_uniid_from integer, inv_uniid_to integer, condition text) RETURNS integer
LANGUAGE plpgsql AS $$
DECLARE
    ids integer[] := ARRAY(SELECT m[1]::integer FROM regexp_matches(coalesce(condition, ''), 'invdet_UniId\s*=\s*([0-9]+)', 'gi') AS m);
    n integer;
BEGIN
    INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_stock_UniId, invdet_realserv_UniId, invdet_vat_UniId, invdet_ft_UniId,
        invdet_Name, invdet_Amount, invdet_NetPrice, invdet_NetPriceHUF, invdet_GrossPrice, invdet_GrossPriceHUF)
    SELECT inv_uniid_to, d.invdet_stock_UniId, d.invdet_realserv_UniId, d.invdet_vat_UniId, d.invdet_ft_UniId, d.invdet_Name, d.invdet_Amount,
        -d.invdet_NetPrice, -d.invdet_NetPriceHUF, -d.invdet_GrossPrice, -d.invdet_GrossPriceHUF
    FROM istInvoiceDetail d
    WHERE d.invdet_inv_UniId = inv_uniid_from AND (cardinality(ids) = 0 OR d.invdet_UniId = ANY (ids))
    ORDER BY d.invdet_UniId;
    GET DIAGNOSTICS n = ROW_COUNT;
    RETURN n;
END $$;

CREATE OR REPLACE FUNCTION istInvoiceDetailSP_Insert(invdet_inv_UniId integer, invdet_stock_UniId integer, invdet_realserv_UniId integer,
    invdet_vat_UniId integer, invdet_Amount integer, invdet_NetPrice numeric, invdet_NetPriceHUF numeric, invdet_GrossPrice numeric,
    invdet_GrossPriceHUF numeric, invdet_Name varchar, invdet_ft_UniId integer) RETURNS integer
LANGUAGE sql AS $$
    INSERT INTO istInvoiceDetail (invdet_inv_UniId, invdet_stock_UniId, invdet_realserv_UniId, invdet_vat_UniId, invdet_Amount, invdet_NetPrice,
        invdet_NetPriceHUF, invdet_GrossPrice, invdet_GrossPriceHUF, invdet_Name, invdet_ft_UniId)
    VALUES ($1, $2, $3, $4, $5, $6, $7, $8, $9, COALESCE($10, ''), $11)
    RETURNING invdet_UniId
$$;

-- an invoice's VAT row of one VAT key: added to the row already there, else a new row
CREATE OR REPLACE FUNCTION istInvoiceVATCheckFromSP_Insert(invvat_inv_UniId integer, invvat_vat_UniId integer, invvat_NetPrice numeric,
    invvat_VATPrice numeric) RETURNS integer
LANGUAGE plpgsql AS $$
DECLARE id integer;
BEGIN
    UPDATE istInvoiceVAT v SET invvat_NetPrice = v.invvat_NetPrice + $3, invvat_VATPrice = v.invvat_VATPrice + $4
    WHERE v.invvat_inv_UniId = $1 AND v.invvat_vat_UniId = $2 RETURNING v.invvat_UniId INTO id;
    IF id IS NULL THEN
        INSERT INTO istInvoiceVAT (invvat_inv_UniId, invvat_vat_UniId, invvat_NetPrice, invvat_VATPrice)
        VALUES ($1, $2, $3, $4) RETURNING invvat_UniId INTO id;
    END IF;
    RETURN id;
END $$;

-- the VAT key valid on a date: the key itself while one of its records has started by then (see
-- GetVatTechId in reservation.sql for the record)
CREATE OR REPLACE FUNCTION dbo.GetVatUniId(vat_uniid_in integer, fulfilmentdate timestamp) RETURNS integer
LANGUAGE sql STABLE AS $$
    SELECT COALESCE((SELECT v.vat_UniId FROM istVAT v WHERE v.vat_SysActive = 1 AND v.vat_UniId = vat_uniid_in
                       AND (v.vat_DateFrom IS NULL OR v.vat_DateFrom <= fulfilmentdate)
                     ORDER BY v.vat_DateFrom DESC NULLS LAST LIMIT 1), 0)
$$;

-- a reservation's type (2: container reservation)
CREATE OR REPLACE FUNCTION dbo.GetReservationType(res_techid integer) RETURNS smallint
LANGUAGE sql STABLE AS $$
    SELECT COALESCE((SELECT r.res_restype_UniId FROM istReservation r WHERE r.res_SysActive = 1 AND r.res_TechId = $1 LIMIT 1), 0)::smallint
$$;

-- what a reservation is worth to its client: price less discount, and less brokerage for a container reservation
CREATE OR REPLACE FUNCTION reservation_value(res_techid integer) RETURNS numeric
LANGUAGE sql STABLE AS $$
    SELECT COALESCE((SELECT r.res_Price - r.res_Discount - CASE WHEN r.res_restype_UniId = 2 THEN r.res_Brokerage ELSE 0 END
                     FROM istReservation r WHERE r.res_SysActive = 1 AND r.res_TechId = $1 LIMIT 1), 0)
$$;

-- 1 when the client has paid more than the reservation is worth (active, non-storno receipts, in less out)
CREATE OR REPLACE FUNCTION dbo.IsReservationOppressable(res_techid integer) RETURNS sqlbit
LANGUAGE sql STABLE AS $$
    SELECT (CASE WHEN COALESCE((SELECT sum(CASE WHEN g.cashreg_InOut = 1 THEN c.cashrec_PriceBase ELSE -c.cashrec_PriceBase END)
                                FROM istCashReceipt c JOIN istCashRegister g ON g.cashreg_UniId = c.cashrec_cashreg_UniId
                                WHERE c.cashrec_SysActive = 1 AND c.cashrec_Storno = 0 AND c.cashrec_supp_UniId = 0
                                  AND c.cashrec_res_TechId = $1), 0) > reservation_value($1) THEN 1 ELSE 0 END)::sqlbit
$$;

-- what is left to invoice of a reservation: its value less its invoices (type 1) that are not cancelled
CREATE OR REPLACE FUNCTION dbo.GetInvoiceableSum(res_techid integer) RETURNS numeric
LANGUAGE sql STABLE AS $$
    SELECT reservation_value($1) - COALESCE((SELECT sum(i.inv_Price) FROM istInvoice i
                                            WHERE i.inv_res_TechId = $1 AND i.inv_invtype_UniId = 1 AND i.inv_inv_UniId_Storno = 0), 0)
$$;

-- an agent job's name and, by its code, its last run where one is given, else its value
CREATE OR REPLACE FUNCTION istAgentJobSP_Update(job_name varchar, job_code varchar, job_lastrun timestamp, job_value integer) RETURNS void
LANGUAGE sql AS $$
    INSERT INTO istAgentJob (job_Name, job_Code, job_LastRun, job_Value) VALUES ($1, $2, $3, $4)
    ON CONFLICT (job_Code) DO UPDATE SET job_Name = EXCLUDED.job_Name,
        job_LastRun = COALESCE(EXCLUDED.job_LastRun, istAgentJob.job_LastRun),
        job_Value = CASE WHEN EXCLUDED.job_LastRun IS NULL THEN EXCLUDED.job_Value ELSE istAgentJob.job_Value END
$$;
