SET sql_mode=ORACLE;
-- PK_INVENTORY: LPN movements called through ContextInventory (002).
-- SP_TRANSFER2 moves item lines into the LPN p_dst_lpn_id. p_data lists the lines as
-- "LPI_ID;quantity" pairs separated by commas (e.g. "12;5,13;2.5"). Every pair is checked first
-- (the line is live in the owner's depot, is not already in the destination, and the quantity is
-- above zero and within what is available = quantity less booked); then each quantity leaves its
-- line and joins the destination's line of the same item, lot, serial, expiry and QA state, or a
-- new line. p_msg is 'EXIT_SUCCESS', or the reason nothing was moved.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INVENTORY AS
  PROCEDURE SP_TRANSFER2(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_data IN VARCHAR2, p_dst_lpn_id IN NUMBER,
                         p_username IN VARCHAR2, p_msg OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_INVENTORY AS
  PROCEDURE SP_TRANSFER2(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_data IN VARCHAR2, p_dst_lpn_id IN NUMBER,
                         p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_rest VARCHAR2(32000);
    v_pair VARCHAR2(200);
    v_pos NUMBER;
    v_lpi_id NUMBER;
    v_qty DECIMAL(18,6);
    v_found NUMBER;
    v_available DECIMAL(18,6);
    v_src_lpn NUMBER;
    v_pass NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TIN_LPNS
     WHERE LPN_ID = p_dst_lpn_id AND LPN_OWNER_ID = p_owner_id AND LPN_DEPOT_ID = p_depot_id AND LPN_DELETED = 'N';
    IF v_found = 0 THEN
      p_msg := 'El pallet destino no existe en el almacén';
      RETURN;
    END IF;
    IF p_data IS NULL THEN
      p_msg := 'No hay líneas para transferir';
      RETURN;
    END IF;
    -- Pass 1 checks every pair; pass 2 moves them.
    FOR v_pass IN 1 .. 2 LOOP
      v_rest := p_data;
      WHILE v_rest IS NOT NULL LOOP
        v_pos := INSTR(v_rest, ',');
        IF v_pos = 0 THEN
          v_pair := v_rest;
          v_rest := NULL;
        ELSE
          v_pair := SUBSTR(v_rest, 1, v_pos - 1);
          v_rest := SUBSTR(v_rest, v_pos + 1);
        END IF;
        IF v_pass = 1 AND v_pair NOT REGEXP '^[0-9]+;[0-9]+([.][0-9]+)?$' THEN
          p_msg := 'Línea de transferencia no válida: ' || v_pair;
          RETURN;
        END IF;
        v_lpi_id := CAST(SUBSTR(v_pair, 1, INSTR(v_pair, ';') - 1) AS SIGNED);
        v_qty := CAST(SUBSTR(v_pair, INSTR(v_pair, ';') + 1) AS DECIMAL(18,6));
        IF v_pass = 1 THEN
          SELECT COUNT(*), MAX(i.LPI_QTY - i.LPI_QTY_BOOKING), MAX(i.LPI_LPN_ID) INTO v_found, v_available, v_src_lpn
            FROM TIN_LPNITEMS i JOIN TIN_LPNS l ON l.LPN_ID = i.LPI_LPN_ID
           WHERE i.LPI_ID = v_lpi_id AND i.LPI_DELETED = 'N' AND l.LPN_DELETED = 'N'
             AND l.LPN_OWNER_ID = p_owner_id AND l.LPN_DEPOT_ID = p_depot_id;
          IF v_found = 0 THEN
            p_msg := 'La línea ' || v_lpi_id || ' no existe en el almacén';
            RETURN;
          END IF;
          IF v_src_lpn = p_dst_lpn_id THEN
            p_msg := 'La línea ' || v_lpi_id || ' ya está en el pallet destino';
            RETURN;
          END IF;
          IF v_qty <= 0 THEN
            p_msg := 'La cantidad a transferir de la línea ' || v_lpi_id || ' debe ser mayor que cero';
            RETURN;
          END IF;
          IF v_qty > v_available THEN
            p_msg := 'No hay cantidad disponible en la línea ' || v_lpi_id || ': disponible ' || v_available;
            RETURN;
          END IF;
        ELSE
          UPDATE TIN_LPNITEMS d
             JOIN TIN_LPNITEMS s ON s.LPI_ID = v_lpi_id
             SET d.LPI_QTY = d.LPI_QTY + v_qty, d.LPI_MODIFIED_BY = p_username, d.LPI_MODIFIED_ON = SYSDATE,
                 d.LPI_VERSION = d.LPI_VERSION + 1
           WHERE d.LPI_LPN_ID = p_dst_lpn_id AND d.LPI_DELETED = 'N' AND d.LPI_ITEM_ID = s.LPI_ITEM_ID
             AND d.LPI_LOT <=> s.LPI_LOT AND d.LPI_SERIAL <=> s.LPI_SERIAL AND d.LPI_EXPIRY_DATE <=> s.LPI_EXPIRY_DATE
             AND d.LPI_QA_STATE_ID <=> s.LPI_QA_STATE_ID AND d.LPI_UOM_ID <=> s.LPI_UOM_ID;
          IF ROW_COUNT() = 0 THEN
            INSERT INTO TIN_LPNITEMS (LPI_LPN_ID, LPI_ITEM_ID, LPI_UOM_ID, LPI_QTY, LPI_QTY_BOOKING, LPI_QA_STATE_ID, LPI_LOT,
                                      LPI_SERIAL, LPI_EXPIRY_DATE, LPI_CREATED_DATE, LPI_INBOUND_DATE, LPI_WEIGHT,
                                      LPI_CREATED_BY, LPI_MODIFIED_BY)
            SELECT p_dst_lpn_id, LPI_ITEM_ID, LPI_UOM_ID, v_qty, 0, LPI_QA_STATE_ID, LPI_LOT, LPI_SERIAL, LPI_EXPIRY_DATE,
                   LPI_CREATED_DATE, LPI_INBOUND_DATE, LPI_WEIGHT, p_username, p_username
              FROM TIN_LPNITEMS WHERE LPI_ID = v_lpi_id;
          END IF;
          UPDATE TIN_LPNITEMS
             SET LPI_DELETED = CASE WHEN LPI_QTY - v_qty = 0 THEN 'Y' ELSE 'N' END, LPI_QTY = LPI_QTY - v_qty,
                 LPI_MODIFIED_BY = p_username, LPI_MODIFIED_ON = SYSDATE, LPI_VERSION = LPI_VERSION + 1
           WHERE LPI_ID = v_lpi_id;
        END IF;
      END LOOP;
    END LOOP;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
