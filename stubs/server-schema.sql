-- Stand-in for the company's Oracle server (not the real one): the tables of schema COMP01 that
-- the program reads and writes, as SQLite tables. Applied with: sqlite3 INV.sdf < server-schema.sql
-- IDs are given by the database; MODIFICADO and CAPTURADO take the (local) time of the insert.
PRAGMA journal_mode = WAL;

CREATE TABLE VERSIONSWITCH (Estado VARCHAR2(10));

CREATE TABLE INVID (
  ID INTEGER PRIMARY KEY,
  INVID VARCHAR2(50),
  MODIFICADO DATE DEFAULT (strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')));

CREATE TABLE INVUBICA (
  ID INTEGER PRIMARY KEY,
  UBICA VARCHAR2(30),
  INVID NUMBER,
  INVNAME VARCHAR2(50),
  USERID VARCHAR2(10),
  PDT VARCHAR2(10),
  MODIFICADO DATE DEFAULT (strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')));

CREATE TABLE INVDATA (
  ID INTEGER PRIMARY KEY,
  IDINV NUMBER,
  IDUBICA NUMBER,
  REFERENCIA VARCHAR2(30),
  DESCRIPCION VARCHAR2(100),
  CODIGO VARCHAR2(30),
  CANTIDAD NUMBER,
  USERID VARCHAR2(10),
  PDT VARCHAR2(10),
  CAPTURADO DATE DEFAULT (strftime('%Y-%m-%d %H:%M:%f', 'now', 'localtime')));

-- FrmListCap reads SELECT * by position: 6 Cantidad, 7 KG, 8 M3.
CREATE TABLE ListData (
  Pedido VARCHAR2(20),
  BultoIni VARCHAR2(4),
  BultoFin VARCHAR2(4),
  Referencia VARCHAR2(30),
  Codigo VARCHAR2(30),
  Descripcion VARCHAR2(100),
  Cantidad NUMBER,
  KG NUMBER,
  M3 NUMBER,
  UsuarioPDT VARCHAR2(10),
  FechaCap VARCHAR2(30),
  PesoBulto NUMBER,
  PesoBultoReal NUMBER,
  PesoPedido NUMBER,
  PesoPedidoReal NUMBER,
  ID INTEGER PRIMARY KEY);

-- Orders (invoices) and customers.
CREATE TABLE arfafec (no_cia VARCHAR2(2), no_factu VARCHAR2(20), no_cliente VARCHAR2(20));
CREATE TABLE arccmc (no_cia VARCHAR2(2), no_cliente VARCHAR2(20), nombre VARCHAR2(100));

-- Articles, their alternate codes and the class/category master that the lookups join.
CREATE TABLE arinda (
  no_cia VARCHAR2(2), no_arti VARCHAR2(30), descripcion VARCHAR2(100), ind_activo VARCHAR2(1),
  clase VARCHAR2(10), categoria VARCHAR2(10), M3 NUMBER, KG NUMBER);
CREATE TABLE arincodalt (no_cia VARCHAR2(2), no_arti VARCHAR2(30), cod_alterno VARCHAR2(30));
CREATE TABLE arinma (no_cia VARCHAR2(2), clase VARCHAR2(10), categoria VARCHAR2(10), no_arti VARCHAR2(30));
