-- USER_TAB_COLUMNS: Oracle's dictionary view of the columns of the user's tables and views, which 006's
-- TmtTableNamesDao reads for the restriction attributes' column list; here from information_schema.
CREATE OR REPLACE VIEW USER_TAB_COLUMNS AS
SELECT UPPER(TABLE_NAME) AS TABLE_NAME,
       UPPER(COLUMN_NAME) AS COLUMN_NAME,
       UPPER(DATA_TYPE) AS DATA_TYPE,
       ORDINAL_POSITION AS COLUMN_ID
FROM information_schema.COLUMNS
WHERE TABLE_SCHEMA = DATABASE();
