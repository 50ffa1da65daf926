-- TMT_LABEL_LINKS: which label an owner prints for the rows of a query (006 AsociacionEtiquetaDAO, label
-- settings): the query, its table and key column; TMT_LABEL_LINKS_DETAILS pairs its columns with the
-- label's texts and codes. Oracle NUMBER as bigint, VARCHAR2 as varchar.
CREATE TABLE TMT_LABEL_LINKS (
    LLB_ID bigint NOT NULL,
    LLB_CODE varchar(50),
    LLB_NAME varchar(100),
    LLB_TABLENAME varchar(100),
    LLB_LABEL_ID bigint,
    LLB_OWNER_ID bigint,
    LLB_QUERY varchar(4000),
    LLB_PRIMARY_KEY varchar(100),
    LLB_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LLB_ID)
);
