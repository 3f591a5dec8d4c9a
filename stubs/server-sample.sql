-- Sample rows for the stand-in server (made up): two inventories, articles of company 91
-- (inventory counts) and 90 (packing lists) with alternate codes, and an order of company 90.
INSERT INTO VERSIONSWITCH (Estado) VALUES ('0');

INSERT INTO INVID (INVID) VALUES ('INV-ALMACEN-1');
INSERT INTO INVID (INVID) VALUES ('INV-ALMACEN-2');

INSERT INTO arinda VALUES ('91', 'A100', 'TORNILLO 1/4 X 2', 'S', 'FER', 'TOR', NULL, NULL);
INSERT INTO arinda VALUES ('91', 'A200', 'TUERCA 1/4', 'S', 'FER', 'TUE', NULL, NULL);
INSERT INTO arinda VALUES ('91', 'A300', 'ARANDELA 1/4', 'N', 'FER', 'ARA', NULL, NULL);
INSERT INTO arincodalt VALUES ('91', 'A100', '7501000000100');
INSERT INTO arincodalt VALUES ('91', 'A200', '7501000000200');
INSERT INTO arincodalt VALUES ('91', 'A300', '7501000000300');
INSERT INTO arinma VALUES ('91', 'FER', 'TOR', 'A100');
INSERT INTO arinma VALUES ('91', 'FER', 'TUE', 'A200');
INSERT INTO arinma VALUES ('91', 'FER', 'ARA', 'A300');

INSERT INTO arinda VALUES ('90', 'B100', 'SILLA PLEGABLE', 'S', 'MUE', 'SIL', 0.25, 4.5);
INSERT INTO arinda VALUES ('90', 'B200', 'MESA PLEGABLE', 'S', 'MUE', 'MES', 0.8, 12);
INSERT INTO arinda VALUES ('90', 'B300', 'COJIN', 'S', 'MUE', 'COJ', NULL, NULL);
INSERT INTO arincodalt VALUES ('90', 'B100', '7502000000100');
INSERT INTO arincodalt VALUES ('90', 'B200', '7502000000200');
INSERT INTO arincodalt VALUES ('90', 'B300', '7502000000300');
INSERT INTO arinma VALUES ('90', 'MUE', 'SIL', 'B100');
INSERT INTO arinma VALUES ('90', 'MUE', 'MES', 'B200');
INSERT INTO arinma VALUES ('90', 'MUE', 'COJ', 'B300');

INSERT INTO arccmc VALUES ('90', 'C001', 'MUEBLES DEL NORTE SA');
INSERT INTO arfafec VALUES ('90', '12345', 'C001');
