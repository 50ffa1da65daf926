-- VIN_PACKING_SLIPLINES_VO1: the lines of the packing slips, one line a closed case (TOB_CASES) of the slip
-- (009 PrintPackingSlipOutboundForm, the print of one slip).
CREATE OR REPLACE VIEW VIN_PACKING_SLIPLINES_VO1 AS
SELECT c.CSE_ID AS PSL_ID, c.CSE_PACKING_SLIP_ID AS PSL_PACKINGSLIP_ID
  FROM TOB_CASES c
 WHERE c.CSE_PACKING_SLIP_ID IS NOT NULL AND c.CSE_DELETED = 'N';
