-- TMT_OUTBOUNDORDER_STATES: the states an outbound order goes through (pending, booked, in picking, ...).
CREATE TABLE TMT_OUTBOUNDORDER_STATES (
    OOS_CODE varchar(5) NOT NULL,
    OOS_DESCRIPTION varchar(100) NOT NULL,
    PRIMARY KEY (OOS_CODE)
);
