-- Stand-in database for a run: PostgreSQL in place of the Oracle server that the program's
-- stored procedures live on. It makes the role and database "collector" (password "collector")
-- and the five procedures that the program names by default, with the parameter shapes that
-- Form1.Handlers.vb binds. Each procedure stores its call as a row of the table calls.
-- Load it as the postgres superuser: psql -f stubs/database.sql
DROP DATABASE IF EXISTS collector WITH (FORCE);
DROP ROLE IF EXISTS collector;
CREATE ROLE collector LOGIN PASSWORD 'collector';
CREATE DATABASE collector OWNER collector;
\connect collector
SET ROLE collector;

CREATE TABLE calls (
    id        serial PRIMARY KEY,
    proc      text NOT NULL,
    called_at timestamp NOT NULL DEFAULT now(),
    name      text,
    unit      integer,
    channel   integer,
    ip        text,
    uom       integer,
    value     text,
    message   text,
    interface text,
    port      text,
    status    text
);

CREATE PROCEDURE pr_send_value(name text, unit integer, channel integer, ip text, uom integer, value text)
LANGUAGE sql AS $$
    INSERT INTO calls (proc, name, unit, channel, ip, uom, value)
    VALUES ('PR_SEND_VALUE', name, unit, channel, ip, uom, value);
$$;

CREATE PROCEDURE pr_send_alarm(name text, channel integer, unit integer, ip text, message text)
LANGUAGE sql AS $$
    INSERT INTO calls (proc, name, channel, unit, ip, message)
    VALUES ('PR_SEND_ALARM', name, channel, unit, ip, message);
$$;

CREATE PROCEDURE pr_ccmr_heartbeat(interface text, port text, ip text, status text)
LANGUAGE sql AS $$
    INSERT INTO calls (proc, interface, port, ip, status) VALUES ('PR_CCMR_HEARTBEAT', interface, port, ip, status);
$$;

CREATE PROCEDURE pr_ccmr_init(interface text, port text, ip text, status text)
LANGUAGE sql AS $$
    INSERT INTO calls (proc, interface, port, ip, status) VALUES ('PR_CCMR_INIT', interface, port, ip, status);
$$;

CREATE PROCEDURE pr_ccmr_shutdown(interface text, port text, ip text, status text)
LANGUAGE sql AS $$
    INSERT INTO calls (proc, interface, port, ip, status) VALUES ('PR_CCMR_SHUTDOWN', interface, port, ip, status);
$$;
