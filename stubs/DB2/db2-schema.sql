-- The DB2 table that MoistRoom3's remote logging inserts into, for the PostgreSQL server behind the
-- DB2 stand-in. LOGTIME holds the text that the program formats.
CREATE SCHEMA IF NOT EXISTS IXRIVO;
CREATE TABLE IF NOT EXISTS IXRIVO.MOIST_ROOM (
    LOG_ID INTEGER PRIMARY KEY,
    FROM_PC VARCHAR(255),
    LOGTIME VARCHAR(26),
    ROOM_ID1 INTEGER,
    TEMP1 DECIMAL(6, 1),
    HUMIDITY1 DECIMAL(6, 1),
    ROOM_ID2 INTEGER,
    TEMP2 DECIMAL(6, 1),
    HUMIDITY2 DECIMAL(6, 1),
    ROOM_ID3 INTEGER,
    TEMP3 DECIMAL(6, 1),
    HUMIDITY3 DECIMAL(6, 1)
);
