SET sql_mode=ORACLE;
-- PK_BOOKING: stock bookings of outbound orders and picking processes, called through ContextOutbound (009
-- ElvoVan). A booking is a TIN_LPN_BOOKINGS row holding a quantity of an LPN item (LPI_QTY_BOOKING carries
-- the sum): type 'O' for an order (LPB_ORDER_ID, LPB_REFERENCE its number), type 'P' for a process
-- (LPB_REFERENCE its id). p_msg is 'EXIT_SUCCESS', else the message to show.
-- SP_PROCESS_BOOKING books each line of a pending order up to its quantity from the item's free stock in
-- the order's owner and depot, oldest received first (OOL_QTY_BOOKING carries the line's booked quantity);
-- SP_DELETE_BOOKING_ORDER releases all of an order's bookings.
-- SP_PRO_BOOKING_CREATE books p_qty of one LPN item for a pending process whose orders ask for that item;
-- SP_PRO_BOOKING_DELETE releases the process's bookings of that LPN item; SP_PRO_BOOKING_COMPLETE closes
-- the booking of a pending process (state BK).
DELIMITER //
CREATE OR REPLACE PACKAGE PK_BOOKING AS
  PROCEDURE SP_PROCESS_BOOKING(p_obo_order_id IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_strategy_id IN NUMBER,
                               p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_DELETE_BOOKING_ORDER(p_obo_order_id IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_uname IN VARCHAR2,
                                    p_msg OUT VARCHAR2);
  PROCEDURE SP_PRO_BOOKING_CREATE(p_process_id IN NUMBER, p_lpnitem_id IN NUMBER, p_qty IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_PRO_BOOKING_DELETE(p_process_id IN NUMBER, p_lpnitem_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_PRO_BOOKING_COMPLETE(p_process_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_BOOKING AS
  PROCEDURE SP_PROCESS_BOOKING(p_obo_order_id IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_strategy_id IN NUMBER,
                               p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
    v_order VARCHAR2(100);
    v_left NUMBER;
    v_take NUMBER;
  BEGIN
    SELECT MAX(OBO_STATE), MAX(OBO_ORDER) INTO v_state, v_order FROM TOB_OUTBOUND_ORDERS
     WHERE OBO_ID = p_obo_order_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id AND OBO_DELETED = 'N';
    IF v_state IS NULL OR v_state <> 'PE' THEN
      p_msg := 'El pedido ' || p_obo_order_id || ' no está pendiente: no se puede reservar.';
      RETURN;
    END IF;
    FOR l IN (SELECT OOL_ID, OOL_ITEM_ID, OOL_QTY - COALESCE(OOL_QTY_BOOKING, 0) AS QTY_LEFT FROM TOB_OUTBOUND_ORDERLINES
               WHERE OOL_ORDER_ID = p_obo_order_id AND OOL_DELETED = 'N' AND OOL_QTY > COALESCE(OOL_QTY_BOOKING, 0) ORDER BY OOL_ID) LOOP
      v_left := l.QTY_LEFT;
      FOR s IN (SELECT i.LPI_ID, i.LPI_QTY - i.LPI_QTY_BOOKING AS FREE_QTY FROM TIN_LPNITEMS i
                  JOIN TIN_LPNS n ON n.LPN_ID = i.LPI_LPN_ID AND n.LPN_DELETED = 'N'
                 WHERE i.LPI_ITEM_ID = l.OOL_ITEM_ID AND i.LPI_DELETED = 'N' AND i.LPI_QTY > i.LPI_QTY_BOOKING
                   AND n.LPN_OWNER_ID = p_owner_id AND n.LPN_DEPOT_ID = p_depot_id
                 ORDER BY i.LPI_INBOUND_DATE, i.LPI_ID) LOOP
        EXIT WHEN v_left <= 0;
        v_take := LEAST(v_left, s.FREE_QTY);
        INSERT INTO TIN_LPN_BOOKINGS (LPB_LPNITEM_ID, LPB_TYPE_REFERENCE, LPB_REFERENCE, LPB_ORDER_ID, LPB_QTY, LPB_CREATED_BY)
        VALUES (s.LPI_ID, 'O', v_order, p_obo_order_id, v_take, p_uname);
        UPDATE TIN_LPNITEMS SET LPI_QTY_BOOKING = LPI_QTY_BOOKING + v_take WHERE LPI_ID = s.LPI_ID;
        UPDATE TOB_OUTBOUND_ORDERLINES SET OOL_QTY_BOOKING = COALESCE(OOL_QTY_BOOKING, 0) + v_take, OOL_MODIFIED_BY = p_uname,
               OOL_MODIFIED_ON = SYSDATE WHERE OOL_ID = l.OOL_ID;
        v_left := v_left - v_take;
      END LOOP;
    END LOOP;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_DELETE_BOOKING_ORDER(p_obo_order_id IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_uname IN VARCHAR2,
                                    p_msg OUT VARCHAR2) AS
  BEGIN
    FOR b IN (SELECT LPB_ID, LPB_LPNITEM_ID, LPB_QTY FROM TIN_LPN_BOOKINGS
               WHERE LPB_TYPE_REFERENCE = 'O' AND LPB_ORDER_ID = p_obo_order_id AND LPB_DELETED = 'N') LOOP
      UPDATE TIN_LPNITEMS SET LPI_QTY_BOOKING = GREATEST(LPI_QTY_BOOKING - b.LPB_QTY, 0) WHERE LPI_ID = b.LPB_LPNITEM_ID;
      UPDATE TIN_LPN_BOOKINGS SET LPB_DELETED = 'Y' WHERE LPB_ID = b.LPB_ID;
    END LOOP;
    UPDATE TOB_OUTBOUND_ORDERLINES SET OOL_QTY_BOOKING = 0, OOL_MODIFIED_BY = p_uname, OOL_MODIFIED_ON = SYSDATE
     WHERE OOL_ORDER_ID = p_obo_order_id;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_PRO_BOOKING_CREATE(p_process_id IN NUMBER, p_lpnitem_id IN NUMBER, p_qty IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
    v_free NUMBER;
    v_asked NUMBER;
  BEGIN
    SELECT MAX(PRO_STATE) INTO v_state FROM TOB_PROCESS_ORDERS WHERE PRO_ID = p_process_id AND PRO_DELETED = 'N';
    IF v_state IS NULL OR v_state <> 'PE' THEN
      p_msg := 'El proceso ' || p_process_id || ' no está pendiente: no se puede reservar.';
      RETURN;
    END IF;
    SELECT MAX(i.LPI_QTY - i.LPI_QTY_BOOKING), COUNT(l.OOL_ID) INTO v_free, v_asked FROM TIN_LPNITEMS i
      LEFT JOIN TOB_OUTBOUND_ORDERLINES l ON l.OOL_ITEM_ID = i.LPI_ITEM_ID AND l.OOL_DELETED = 'N'
       AND l.OOL_ORDER_ID IN (SELECT POL_OUTBOUNDORDER_ID FROM TOB_PROCESS_ORDERLINES WHERE POL_PROCESS_ID = p_process_id)
     WHERE i.LPI_ID = p_lpnitem_id AND i.LPI_DELETED = 'N';
    IF v_asked = 0 THEN
      p_msg := 'El ítem del LPN no está en los pedidos del proceso ' || p_process_id || '.';
    ELSIF p_qty IS NULL OR p_qty <= 0 OR p_qty > v_free THEN
      p_msg := 'La cantidad debe ser mayor que cero y no superar la disponible (' || v_free || ').';
    ELSE
      INSERT INTO TIN_LPN_BOOKINGS (LPB_LPNITEM_ID, LPB_TYPE_REFERENCE, LPB_REFERENCE, LPB_QTY, LPB_CREATED_BY)
      VALUES (p_lpnitem_id, 'P', CAST(p_process_id AS CHAR), p_qty, p_uname);
      UPDATE TIN_LPNITEMS SET LPI_QTY_BOOKING = LPI_QTY_BOOKING + p_qty WHERE LPI_ID = p_lpnitem_id;
      COMMIT;
      p_msg := 'EXIT_SUCCESS';
    END IF;
  END;

  PROCEDURE SP_PRO_BOOKING_DELETE(p_process_id IN NUMBER, p_lpnitem_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    FOR b IN (SELECT LPB_ID, LPB_QTY FROM TIN_LPN_BOOKINGS WHERE LPB_TYPE_REFERENCE = 'P' AND LPB_REFERENCE = CAST(p_process_id AS CHAR)
                 AND LPB_LPNITEM_ID = p_lpnitem_id AND LPB_DELETED = 'N') LOOP
      UPDATE TIN_LPNITEMS SET LPI_QTY_BOOKING = GREATEST(LPI_QTY_BOOKING - b.LPB_QTY, 0) WHERE LPI_ID = p_lpnitem_id;
      UPDATE TIN_LPN_BOOKINGS SET LPB_DELETED = 'Y' WHERE LPB_ID = b.LPB_ID;
    END LOOP;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_PRO_BOOKING_COMPLETE(p_process_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    UPDATE TOB_PROCESS_ORDERS SET PRO_STATE = 'BK', PRO_BOOKING_BPS = 'Y', PRO_MODIFIED_BY = p_uname, PRO_MODIFIED_ON = SYSDATE
     WHERE PRO_ID = p_process_id AND PRO_STATE = 'PE';
    IF SQL%ROWCOUNT = 0 THEN
      p_msg := 'El proceso ' || p_process_id || ' no está pendiente.';
    ELSE
      COMMIT;
      p_msg := 'EXIT_SUCCESS';
    END IF;
  END;
END;
//
DELIMITER ;
