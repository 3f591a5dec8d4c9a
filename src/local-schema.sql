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
