SET sql_mode=ORACLE;
-- TO_DATE: Oracle's TO_DATE(text, format), which MariaDB 10.11 lacks, for the format elements 010's
-- report SQL uses (DD, MM, YYYY, HH24, MI, SS); NULL when the text does not fit. As in Oracle, any
-- run of punctuation or spaces in the text matches any separator in the format, and a day or month
-- may have one digit.
DELIMITER //
CREATE OR REPLACE FUNCTION TO_DATE(p_text IN VARCHAR2, p_format IN VARCHAR2) RETURN DATE AS
BEGIN
  RETURN STR_TO_DATE(REGEXP_REPLACE(p_text, '[[:punct:][:space:]]+', '-'),
         REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REGEXP_REPLACE(UPPER(p_format), '[[:punct:][:space:]]+', '-'),
         'YYYY', '%Y'), 'MM', '%m'), 'DD', '%d'), 'HH24', '%H'), 'MI', '%i'), 'SS', '%s'));
END;
//
DELIMITER ;
