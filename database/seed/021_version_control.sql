-- Version control seed (003 SWMain): the desktop program's version (its ProductVersion) is enabled and is
-- installed and updated from the repository folder below (AutoUpdate.exe; any folder served by URL).
INSERT INTO TRP_VERSION_CONTROL (VCT_ID, VCT_TYPE, VCT_APP_VERSION, VCT_ENABLED, VCT_REPOSITORY_URL, VCT_CREATED_BY, VCT_MODIED_BY, VCT_DELETED, VCT_VERSION)
VALUES (1, 'UI', '1.0.0', 'Y', 'file:///var/tmp/dalvodex-repository/', 'admin', 'admin', 'N', 1);
