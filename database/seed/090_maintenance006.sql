-- 006 SWMAINTENANCE seed: the assemblies the menu administration may point a menu item at (TMT_ASSEMBLIES,
-- the DLLs beside Dalvodex.exe whose forms MenuFrm opens), with the name shown in its list.
INSERT INTO TMT_ASSEMBLIES (TAS_NAME, TAS_ALIAS) VALUES
('SWInventory.dll', 'Inventario'),
('PrivaTo.dll', 'Maestros'),
('SWMAINTENANCE.dll', 'Mantenimiento'),
('SWMTCEOBJECTS.dll', 'Objetos de mantenimiento'),
('SWInbound.dll', 'Recepción'),
('ElvoVan.dll', 'Despachos'),
('DalvaTro.dll', 'Reportes');
