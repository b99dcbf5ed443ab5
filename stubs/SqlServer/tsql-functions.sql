-- T-SQL's functions and types that PostgreSQL lacks, as the project's SQL calls them. The SQL Server
-- stand-in runs this script at its first login to each database; .ci/start-db loads it before db/.
-- Every statement may run again.
CREATE SCHEMA IF NOT EXISTS dbo;
SET search_path = dbo, public;

-- bit: a number 0/1 as in T-SQL (compares with 1 and 0); the stand-in sends such columns as bit.
DO $$ BEGIN CREATE DOMAIN sqlbit AS smallint CHECK (VALUE IN (0, 1)); EXCEPTION WHEN duplicate_object THEN NULL; END $$;

-- string + string
DO $$ BEGIN CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat); EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END $$;

-- datetime keeps 1/300 seconds (.000, .003, .007): a value read back and compared stays equal
CREATE OR REPLACE FUNCTION tsql_datetime(timestamp) RETURNS timestamp(3) LANGUAGE sql IMMUTABLE AS
$$ SELECT (date_trunc('second', $1) + make_interval(secs => round(round((date_part('microseconds', $1)::bigint % 1000000) * 0.0003) / 0.3) / 1000.0))::timestamp(3) $$;
CREATE OR REPLACE FUNCTION getdate() RETURNS timestamp(3) LANGUAGE sql VOLATILE AS $$ SELECT tsql_datetime(clock_timestamp()::timestamp) $$;
CREATE OR REPLACE FUNCTION getutcdate() RETURNS timestamp(3) LANGUAGE sql VOLATILE AS $$ SELECT tsql_datetime((clock_timestamp() AT TIME ZONE 'UTC')::timestamp) $$;
CREATE OR REPLACE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS $$ SELECT COALESCE($1, $2) $$;
CREATE OR REPLACE FUNCTION len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim($1)) $$;
CREATE OR REPLACE FUNCTION charindex(text, text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT strpos($2, $1) $$;
CREATE OR REPLACE FUNCTION charindex(text, text, integer) RETURNS integer LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE WHEN strpos(substr($2, greatest($3, 1)), $1) = 0 THEN 0 ELSE strpos(substr($2, greatest($3, 1)), $1) + greatest($3, 1) - 1 END $$;
-- PATINDEX('pattern', text): where a LIKE pattern (%, _) first matches, 1-based, 0 when it does not
CREATE OR REPLACE FUNCTION patindex(text, text) RETURNS integer LANGUAGE sql IMMUTABLE AS
$$ SELECT coalesce(regexp_instr($2, (CASE WHEN left($1, 1) = '%' THEN '' ELSE '^' END)
       || replace(replace(regexp_replace(trim(BOTH '%' FROM $1), '([.+*?^$(){}|\\])', '\\\1', 'g'), '%', '.*'), '_', '.')
       || (CASE WHEN right($1, 1) = '%' THEN '' ELSE '$' END)), 0) $$;
CREATE OR REPLACE FUNCTION space(integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat(' ', $1) $$;
CREATE OR REPLACE FUNCTION replicate(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT repeat($1, $2) $$;
CREATE OR REPLACE FUNCTION isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS
$$ SELECT CASE WHEN $1 ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$' THEN 1 ELSE 0 END $$;
CREATE OR REPLACE FUNCTION round(double precision, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$ SELECT round($1::numeric, $2)::double precision $$;
CREATE OR REPLACE FUNCTION newid() RETURNS uuid LANGUAGE sql VOLATILE AS $$ SELECT gen_random_uuid() $$;
CREATE OR REPLACE FUNCTION db_name() RETURNS text LANGUAGE sql STABLE AS $$ SELECT current_database()::text $$;

-- @@IDENTITY / SCOPE_IDENTITY(): the last value this session took from a sequence (NULL before any)
CREATE OR REPLACE FUNCTION scope_identity() RETURNS numeric LANGUAGE plpgsql VOLATILE AS
$$ BEGIN RETURN lastval(); EXCEPTION WHEN object_not_in_prerequisite_state THEN RETURN NULL; END $$;

CREATE OR REPLACE FUNCTION year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT extract(year FROM $1)::integer $$;
CREATE OR REPLACE FUNCTION month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT extract(month FROM $1)::integer $$;
CREATE OR REPLACE FUNCTION day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT extract(day FROM $1)::integer $$;

-- the date part names of DATEADD/DATEDIFF/DATEPART (the stand-in passes the part as text)
CREATE OR REPLACE FUNCTION tsql_datepart_name(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
SELECT CASE lower($1)
  WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter'
  WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'dy' THEN 'dayofyear' WHEN 'y' THEN 'dayofyear'
  WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day' WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week'
  WHEN 'dw' THEN 'weekday' WHEN 'w' THEN 'weekday' WHEN 'hh' THEN 'hour' WHEN 'mi' THEN 'minute' WHEN 'n' THEN 'minute'
  WHEN 'ss' THEN 'second' WHEN 's' THEN 'second' WHEN 'ms' THEN 'millisecond'
  ELSE lower($1) END $$;

CREATE OR REPLACE FUNCTION dateadd(text, double precision, timestamp) RETURNS timestamp(3) LANGUAGE sql IMMUTABLE AS $$
SELECT CASE tsql_datepart_name($1)
  WHEN 'year' THEN $3 + make_interval(years => trunc($2)::int)
  WHEN 'quarter' THEN $3 + make_interval(months => 3 * trunc($2)::int)
  WHEN 'month' THEN $3 + make_interval(months => trunc($2)::int)
  WHEN 'week' THEN $3 + make_interval(days => 7 * trunc($2)::int)
  WHEN 'hour' THEN $3 + make_interval(hours => trunc($2)::int)
  WHEN 'minute' THEN $3 + make_interval(mins => trunc($2)::int)
  WHEN 'second' THEN $3 + make_interval(secs => trunc($2))
  WHEN 'millisecond' THEN $3 + make_interval(secs => trunc($2) / 1000.0)
  ELSE $3 + make_interval(days => trunc($2)::int) END $$;

CREATE OR REPLACE FUNCTION datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
SELECT CASE tsql_datepart_name($1)
  WHEN 'year' THEN extract(year FROM $3)::int - extract(year FROM $2)::int
  WHEN 'quarter' THEN (extract(year FROM $3)::int * 4 + extract(quarter FROM $3)::int) - (extract(year FROM $2)::int * 4 + extract(quarter FROM $2)::int)
  WHEN 'month' THEN (extract(year FROM $3)::int * 12 + extract(month FROM $3)::int) - (extract(year FROM $2)::int * 12 + extract(month FROM $2)::int)
  WHEN 'week' THEN ((date_trunc('day', $3)::date - extract(dow FROM $3)::int) - (date_trunc('day', $2)::date - extract(dow FROM $2)::int)) / 7
  WHEN 'hour' THEN (extract(epoch FROM date_trunc('hour', $3) - date_trunc('hour', $2)) / 3600)::int
  WHEN 'minute' THEN (extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)::int
  WHEN 'second' THEN extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2))::int
  WHEN 'millisecond' THEN round(extract(epoch FROM $3 - $2) * 1000)::int
  ELSE $3::date - $2::date END $$;

CREATE OR REPLACE FUNCTION datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
SELECT CASE tsql_datepart_name($1)
  WHEN 'dayofyear' THEN extract(doy FROM $2)::int
  WHEN 'weekday' THEN extract(dow FROM $2)::int + 1
  WHEN 'millisecond' THEN (extract(milliseconds FROM $2)::int % 1000)
  WHEN 'second' THEN trunc(extract(second FROM $2))::int
  ELSE date_part(tsql_datepart_name($1), $2)::int END $$;

-- CONVERT(varchar, date, style): the date styles the code uses
CREATE OR REPLACE FUNCTION convert_style(timestamp, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$
SELECT to_char($1, CASE $2
  WHEN 101 THEN 'MM/DD/YYYY' WHEN 102 THEN 'YYYY.MM.DD' WHEN 103 THEN 'DD/MM/YYYY' WHEN 104 THEN 'DD.MM.YYYY'
  WHEN 108 THEN 'HH24:MI:SS' WHEN 111 THEN 'YYYY/MM/DD' WHEN 112 THEN 'YYYYMMDD' WHEN 23 THEN 'YYYY-MM-DD'
  WHEN 120 THEN 'YYYY-MM-DD HH24:MI:SS' WHEN 121 THEN 'YYYY-MM-DD HH24:MI:SS.MS'
  ELSE 'YYYY-MM-DD HH24:MI:SS.MS' END) $$;
CREATE OR REPLACE FUNCTION convert_style(numeric, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT $1::text $$;
