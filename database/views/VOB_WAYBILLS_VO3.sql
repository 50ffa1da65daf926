-- VOB_WAYBILLS_VO3: the courier's flat file (Plano Coordinadora), one line per waybill: reference,
-- addressee, address, phone, city code, packages, weight, declared value, content and notes, separated
-- by commas.
CREATE VIEW VOB_WAYBILLS_VO3 AS
SELECT w.WAY_ID,
       CONCAT_WS(',', COALESCE(w.WAY_SERIAL, ''), COALESCE(w.WAY_REFERENCE, ''), COALESCE(w.WAY_DST_NAME, ''),
                 COALESCE(w.WAY_DST_UID, ''), COALESCE(w.WAY_DST_ADDRESS, ''), COALESCE(w.WAY_DST_PHONE, ''),
                 COALESCE(dc.CIT_CODE, ''),
                 (SELECT COUNT(*) FROM TOB_WAYBILLS_LINES l WHERE l.WAL_WAYPACKINGSLIP_ID = w.WAY_ID AND l.WAL_DELETED = 'N'),
                 (SELECT COALESCE(SUM(l.WAL_WEIGHT), 0) FROM TOB_WAYBILLS_LINES l WHERE l.WAL_WAYPACKINGSLIP_ID = w.WAY_ID AND l.WAL_DELETED = 'N'),
                 w.WAY_COST, COALESCE(w.WAY_CONTENT, ''), COALESCE(w.WAY_NOTES, '')) AS LINE
FROM TOB_WAYBILLS w
LEFT JOIN TMT_CITIES dc ON dc.CIT_ID = w.WAY_DST_CITY_ID
WHERE w.WAY_DELETED = 'N';
