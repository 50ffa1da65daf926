-- USER_OBJECTS: Oracle's dictionary view of the user's objects, which 006's TmtTableNamesDao reads for the
-- restriction objects' list of tables and views; here from information_schema (Oracle's own dictionary views left out).
CREATE OR REPLACE VIEW USER_OBJECTS AS
SELECT UPPER(TABLE_NAME) AS OBJECT_NAME,
       CASE TABLE_TYPE WHEN 'BASE TABLE' THEN 'TABLE' ELSE TABLE_TYPE END AS OBJECT_TYPE
FROM information_schema.TABLES
WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME NOT IN ('USER_OBJECTS', 'USER_TAB_COLUMNS');
