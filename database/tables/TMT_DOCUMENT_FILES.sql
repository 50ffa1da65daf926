-- TMT_DOCUMENT_FILES: the report layout an owner's depot uses for a document code (009 packing slips: a
-- code with no row prints the standard layout). -- Oracle NUMBER as bigint, VARCHAR2 as varchar.
CREATE TABLE TMT_DOCUMENT_FILES (
    DOF_OWNER_ID bigint NOT NULL,
    DOF_DEPOT_ID bigint,
    DOF_CODE varchar(50),
    DOF_FILENAME varchar(200),
    DOF_DELETED varchar(1) DEFAULT 'N',
    KEY IX_TMT_DOCUMENT_FILES (DOF_OWNER_ID, DOF_DEPOT_ID, DOF_CODE)
);
