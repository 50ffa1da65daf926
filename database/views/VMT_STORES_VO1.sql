-- VMT_STORES_VO1: view of ContextMaintenance (004 PrivaTo): TMT_STORES with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_STORES_VO1 AS
SELECT a0.STR_ID,
       a0.STR_NAME,
       a0.STR_CUSTOMER_ID,
       a0.STR_CONTACT,
       a0.STR_CITY_ID,
       a0.STR_ADDRESS,
       a0.STR_PHONE1,
       a0.STR_PHONE2,
       a0.STR_EMAIL,
       a0.STR_VERSION,
       a0.STR_EAN13,
       a0.STR_CODE,
       a0.STR_CODE2,
       a0.STR_STRATEGY_ID,
       a0.STR_DELETED,
       a1.CST_NAME,
       a1.CST_OWNER_ID,
       a1.CST_DELETED,
       a2.CIT_NAME,
       a2.CIT_DELETED
FROM TMT_STORES a0
LEFT JOIN TMT_CUSTOMERS a1 ON a1.CST_ID = a0.STR_CUSTOMER_ID
LEFT JOIN TMT_CITIES a2 ON a2.CIT_ID = a0.STR_CITY_ID
 WHERE a0.STR_DELETED = 'N';
