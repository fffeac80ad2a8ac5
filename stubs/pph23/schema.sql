-- Stand-in for the table ref_jasa_pmk244 of the eSPT PPh 23 database, which belongs to another
-- program and can't be had here. The updater (004_UpdatePmk141PPh23eSPTIXNEREX) writes it with
-- INSERTs that give no column list, so the columns must keep this order.
-- Make a stand-in database:  sqlite3 /tmp/pph23.db < stubs/pph23/schema.sql
CREATE TABLE ref_jasa_pmk244 (
    code        TEXT,     -- service code, text: '03a' sits between '03' and '04'
    description TEXT,     -- service description
    article     INTEGER,  -- tax article (23)
    type        INTEGER   -- type flag (2)
);
