-- The project's own functions and procedures (PostgreSQL functions behind the SQL Server stand-in).
-- A procedure's T-SQL output parameters are INOUT/OUT arguments; an OUT return_value is its return value.
SET search_path = dbo, public;

-- Globals.GetDate: the server's date at midnight
CREATE OR REPLACE FUNCTION GetDateOnly(value timestamp) RETURNS timestamp(3) LANGUAGE sql IMMUTABLE AS
$$ SELECT date_trunc('day', value)::timestamp(3) $$;

-- Globals.CheckInternetEmailsFormat: each character of the result separates two addresses
CREATE OR REPLACE FUNCTION GetEMailAddressSeparator() RETURNS varchar LANGUAGE sql IMMUTABLE AS
$$ SELECT ';'::varchar $$;
