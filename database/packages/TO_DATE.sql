SET sql_mode=ORACLE;
-- TO_DATE: Oracle's TO_DATE(text, format), which MariaDB 10.11 lacks, for the format elements 010's
-- report SQL uses (DD, MM, YYYY, HH24, MI, SS with any separators); NULL when the text does not fit.
DELIMITER //
CREATE OR REPLACE FUNCTION TO_DATE(p_text IN VARCHAR2, p_format IN VARCHAR2) RETURN DATE AS
BEGIN
  RETURN STR_TO_DATE(p_text, REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(UPPER(p_format),
         'YYYY', '%Y'), 'MM', '%m'), 'DD', '%d'), 'HH24', '%H'), 'MI', '%i'), 'SS', '%s'));
END;
//
DELIMITER ;
