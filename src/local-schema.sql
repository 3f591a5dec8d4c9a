-- The handheld's own tables in its local database (\Application\Casio\INV.sdf), in their plainest form.
-- The order's lines are read from ListData, the server's table in the same file.

-- FrmListPeso: the real weight typed for an order.
CREATE TABLE PedidoPeso (Pedido NVARCHAR(20) PRIMARY KEY, Peso NUMERIC);

-- FrmListSeriePais: serials and countries of the order's articles; seven text columns, then the
-- time of the capture and the ID, as the PaiSeries file takes them.
CREATE TABLE SeriePais (
  Pedido NVARCHAR(20),
  Bulto NVARCHAR(20),
  Codigo NVARCHAR(30),
  Referencia NVARCHAR(30),
  Pais NVARCHAR(30),
  Serie NVARCHAR(50),
  UsuarioPDT NVARCHAR(10),
  FechaCap DATETIME,
  ID INTEGER PRIMARY KEY);

-- Order review (FrmRvMain, FrmRvCap, FrmRvCon): filled from outside by the synchronisation.
-- The time of the last update, the row keyed '01' shown as "Ultima Actualización".
CREATE TABLE RvActualiza (Clave NVARCHAR(2), Valor NVARCHAR(50));
-- The orders to review.
CREATE TABLE RvPedido (Pedido NVARCHAR(20), Cliente NVARCHAR(100), Pais NVARCHAR(50));
-- Their lines: system quantity, per-unit M3 and KG, and the counted quantity (null until counted)
-- with its KG and M3 totals, in the column order FrmRvCap reads them.
CREATE TABLE RvDetalle (
  Pedido NVARCHAR(20),
  Referencia NVARCHAR(30),
  CantSist NUMERIC,
  M3U NUMERIC,
  KGU NUMERIC,
  CantCap NUMERIC,
  KG NUMERIC,
  M3 NUMERIC,
  Descripcion NVARCHAR(100),
  Codigo NVARCHAR(30));
