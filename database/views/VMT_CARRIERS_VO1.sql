-- VMT_CARRIERS_VO1: view of ContextMaintenance (004 PrivaTo): TMT_CARRIERS with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_CARRIERS_VO1 AS
SELECT a4.COU_ID,
       a0.CRR_UID,
       a0.CRR_NAME,
       a0.CRR_CONTACT,
       a0.CRR_CITY_ID,
       a0.CRR_ADDRESS,
       a0.CRR_PHONE,
       a0.CRR_EMAIL,
       a2.CIT_NAME,
       a0.CRR_STATE,
       a2.CIT_CODE,
       a2.CIT_STATE,
       a4.COU_CODE,
       a4.COU_NAME,
       a4.COU_STATE,
       a0.CRR_ID,
       a0.CRR_OWNER_ID,
       a3.DEP_CODE,
       a3.DEP_ID,
       a3.DEP_NAME,
       a3.DEP_STATE,
       a1.OWN_ADDRESS,
       a1.OWN_NAME,
       a1.OWN_PCL,
       a1.OWN_UID
FROM TMT_CARRIERS a0
LEFT JOIN TMT_OWNERS a1 ON a1.OWN_ID = a0.CRR_OWNER_ID
LEFT JOIN TMT_CITIES a2 ON a2.CIT_ID = a0.CRR_CITY_ID
LEFT JOIN TMT_DEPARTMENTS a3 ON a3.DEP_ID = a2.CIT_DEP_ID
LEFT JOIN TMT_COUNTRIES a4 ON a4.COU_ID = a3.DEP_COUNTRY_ID
 WHERE a0.CRR_DELETED = 'N';
