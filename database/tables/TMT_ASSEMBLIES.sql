-- TMT_ASSEMBLIES: the assemblies (DLLs beside Dalvodex.exe) whose forms the menu may open, with the name shown (006 menu items).
CREATE TABLE TMT_ASSEMBLIES (
    TAS_NAME varchar(100) NOT NULL,
    TAS_ALIAS varchar(100),
    PRIMARY KEY (TAS_NAME)
);
