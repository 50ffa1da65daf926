-- TIN_LPN_BOOKINGS: quantities of LPN items reserved for a document (outbound order or task) (010
-- LpnBookingForm through VIN_LPN_BOOKINGS_VO3). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_LPN_BOOKINGS (
    LPB_ID bigint NOT NULL AUTO_INCREMENT,
    LPB_LPNITEM_ID bigint NOT NULL,
    LPB_TYPE_REFERENCE varchar(1) NOT NULL,
    LPB_REFERENCE varchar(50),
    LPB_ORDER_ID bigint,
    LPB_TRACKING_NUMBER varchar(50),
    LPB_QTY decimal(18,6) NOT NULL,
    LPB_CREATED_BY varchar(50),
    LPB_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPB_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LPB_ID)
);
