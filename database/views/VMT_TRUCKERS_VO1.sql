-- VMT_TRUCKERS_VO1: view of ContextMaintenance (004 PrivaTo): TMT_TRUCKERS with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_TRUCKERS_VO1 AS
SELECT a3.COU_ID,
       a1.CIT_CODE,
       a1.CIT_NAME,
       a1.CIT_STATE,
       a3.COU_CODE,
       a3.COU_NAME,
       a3.COU_STATE,
       a2.DEP_CODE,
       a2.DEP_ID,
       a2.DEP_NAME,
       a2.DEP_STATE,
       a0.TRK_ADDRESS,
       a0.TRK_CITY_ID,
       a0.TRK_EMAIL,
       a0.TRK_ID,
       a0.TRK_NAME,
       a0.TRK_NOTE,
       a0.TRK_PHONE,
       a0.TRK_STATE,
       a0.TRK_UID
FROM TMT_TRUCKERS a0
LEFT JOIN TMT_CITIES a1 ON a1.CIT_ID = a0.TRK_CITY_ID
LEFT JOIN TMT_DEPARTMENTS a2 ON a2.DEP_ID = a1.CIT_DEP_ID
LEFT JOIN TMT_COUNTRIES a3 ON a3.COU_ID = a2.DEP_COUNTRY_ID
 WHERE a0.TRK_DELETED = 'N';
