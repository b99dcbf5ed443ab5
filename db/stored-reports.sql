-- The print view's columns (isfPrintView): the report stored with an invoice or an insurance invoice,
-- the invoice's row version (T-SQL rowversion) that its concurrency check compares, and the package
-- flag that chooses the invoice items' subreport parameter Csomagos.
SET search_path = dbo, public;

ALTER TABLE istInvoice ADD COLUMN IF NOT EXISTS inv_Report bytea NULL;
ALTER TABLE istInvoice ADD COLUMN IF NOT EXISTS inv_Package sqlbit NOT NULL DEFAULT 0;
ALTER TABLE istInsuranceInvoice ADD COLUMN IF NOT EXISTS insinv_Report bytea NULL;

-- rowversion: 8 bytes, a new value at every insert and update (the clock in microseconds; no sequence, so
-- that @@IDENTITY, the session's last sequence value, stays the inserted row's id)
CREATE OR REPLACE FUNCTION next_rowversion() RETURNS bytea LANGUAGE sql VOLATILE AS
$$ SELECT int8send((extract(epoch FROM clock_timestamp()) * 1000000)::bigint) $$;
ALTER TABLE istInvoice ADD COLUMN IF NOT EXISTS inv_ts bytea NOT NULL DEFAULT next_rowversion();

CREATE OR REPLACE FUNCTION istInvoice_rowversion() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    NEW.inv_ts := next_rowversion();
    RETURN NEW;
END $$;
DROP TRIGGER IF EXISTS istInvoice_ts ON istInvoice;
CREATE TRIGGER istInvoice_ts BEFORE UPDATE ON istInvoice FOR EACH ROW EXECUTE FUNCTION istInvoice_rowversion();

-- the text the print view shows when the invoice was changed by someone else since it was opened
INSERT INTO istMessage (mess_UniId, mess_Form, mess_NameHun, mess_NameGer, mess_NameEng)
SELECT 323, 'isfPrintView', 'A számlát időközben más módosította!', 'Die Rechnung wurde inzwischen geändert!', 'The invoice has been modified by someone else!'
WHERE NOT EXISTS (SELECT 1 FROM istMessage WHERE mess_UniId = 323);

-- the events BlankEmailSenderForm logs: the print view's PDF sent by e-mail, or its failure
INSERT INTO istEventType (eventtype_UniId, eventtype_Name)
SELECT v.id, v.name FROM (VALUES (136, 'Nyomtatvány e-mail elküldve'), (137, 'Nyomtatvány e-mail küldése sikertelen')) AS v(id, name)
WHERE NOT EXISTS (SELECT 1 FROM istEventType e WHERE e.eventtype_UniId = v.id);
