-- VMT_PLANTS_VO1: view of ContextMaintenance (004 PrivaTo): TMT_PLANTS with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_PLANTS_VO1 AS
SELECT a0.PLT_ID,
       a0.PLT_CODE,
       a0.PLT_NAME,
       a0.PLT_CONTACT,
       a0.PLT_CITY_ID,
       a0.PLT_ADDRESS,
       a0.PLT_PHONE1,
       a0.PLT_PHONE2,
       a0.PLT_EMAIL,
       a0.PLT_STATE,
       a0.PLT_DELETED,
       a1.CIT_CODE,
       a1.CIT_NAME,
       a1.CIT_STATE,
       a1.CIT_DELETED,
       a2.DEP_ID,
       a2.DEP_CODE,
       a2.DEP_NAME,
       a2.DEP_STATE,
       a2.DEP_DELETED,
       a3.COU_ID,
       a3.COU_CODE,
       a3.COU_NAME,
       a3.COU_STATE,
       a3.COU_DELETED
FROM TMT_PLANTS a0
LEFT JOIN TMT_CITIES a1 ON a1.CIT_ID = a0.PLT_CITY_ID
LEFT JOIN TMT_DEPARTMENTS a2 ON a2.DEP_ID = a1.CIT_DEP_ID
LEFT JOIN TMT_COUNTRIES a3 ON a3.COU_ID = a2.DEP_COUNTRY_ID
 WHERE a0.PLT_DELETED = 'N';
