-- Database of the shop's point of sale (TPV), as the program's TPV link reads it (dlgImportarVentasTPV,
-- dlgConfigSQLTPV: a SQL Server database reached with SqlConnection, named in the local settings ConexionSQLTPV).
-- Tables and columns are those the program queries; one terminal, one customer, two articles and two tickets of
-- 01/12/2026 (series T, terminal 01) for a first try. Loaded into the SQL Server stand-in as database TPV.
CREATE TABLE Terminal (Codigo nvarchar(2) NOT NULL PRIMARY KEY, Nombre nvarchar(50) NULL)
GO
CREATE TABLE TiposIva (Codigo int NOT NULL PRIMARY KEY, Nombre nvarchar(50) NULL, Valor float NULL, Defecto bit NULL)
GO
CREATE TABLE Clientes (NCliente nvarchar(10) NOT NULL PRIMARY KEY, CIF nvarchar(20) NULL, Nombre nvarchar(100) NULL,
  Direccion nvarchar(100) NULL, CPostal nvarchar(10) NULL, Poblacion nvarchar(50) NULL, Provincia nvarchar(50) NULL, Pais nvarchar(50) NULL)
GO
CREATE TABLE Articulos (CodArticulo nvarchar(20) NOT NULL PRIMARY KEY, Descripcion nvarchar(100) NULL, CodigoBarras nvarchar(20) NULL,
  RefFab nvarchar(30) NULL, Impuestos float NULL, Observaciones nvarchar(100) NULL)
GO
CREATE TABLE CabTicket (NTicket nvarchar(12) NOT NULL PRIMARY KEY, Fecha_Hora datetime NULL, Cliente nvarchar(10) NULL,
  Vendedor nvarchar(10) NULL, TotalSinDescuento float NULL, Descuento float NULL, Total float NULL)
GO
CREATE TABLE Tickets (NTicket nvarchar(12) NOT NULL, Linea int NOT NULL, CodArticulo nvarchar(20) NULL, Concepto nvarchar(100) NULL,
  Cantidad float NULL, PVP float NULL, ValorIva float NULL, Cobrar bit NULL)
GO
CREATE TABLE Movimientos (Ticket nvarchar(12) NOT NULL, Pago int NULL, Importe float NULL)
GO
INSERT INTO Terminal (Codigo, Nombre) VALUES ('01', 'Caja 1')
GO
INSERT INTO TiposIva (Codigo, Nombre, Valor, Defecto) VALUES (1, 'General', 21, 1)
GO
INSERT INTO Clientes (NCliente, CIF, Nombre, Direccion, CPostal, Poblacion, Provincia, Pais) VALUES ('1', '12345678Z', 'Cliente del TPV', 'Calle Mayor 1', '46001', 'Valencia', 'Valencia', 'España')
GO
INSERT INTO Articulos (CodArticulo, Descripcion, CodigoBarras, RefFab, Impuestos, Observaciones) VALUES ('A1', 'Camiseta', '1', 'CAM-1', 21, NULL)
GO
INSERT INTO Articulos (CodArticulo, Descripcion, CodigoBarras, RefFab, Impuestos, Observaciones) VALUES ('A2', 'Gorra', '2', 'GOR-1', 21, NULL)
GO
INSERT INTO CabTicket (NTicket, Fecha_Hora, Cliente, Vendedor, TotalSinDescuento, Descuento, Total) VALUES ('T2601000001', '01/12/2026 10:15:00', NULL, '1', 36.3, 0, 36.3)
GO
INSERT INTO Tickets (NTicket, Linea, CodArticulo, Concepto, Cantidad, PVP, ValorIva, Cobrar) VALUES ('T2601000001', 1, 'A1', 'Camiseta', 2, 12.1, 21, 1)
GO
INSERT INTO Tickets (NTicket, Linea, CodArticulo, Concepto, Cantidad, PVP, ValorIva, Cobrar) VALUES ('T2601000001', 2, 'A2', 'Gorra', 1, 12.1, 21, 1)
GO
INSERT INTO Movimientos (Ticket, Pago, Importe) VALUES ('T2601000001', 1, 36.3)
GO
INSERT INTO CabTicket (NTicket, Fecha_Hora, Cliente, Vendedor, TotalSinDescuento, Descuento, Total) VALUES ('T2601000002', '01/12/2026 11:30:00', '1', '1', 24.2, 0, 24.2)
GO
INSERT INTO Tickets (NTicket, Linea, CodArticulo, Concepto, Cantidad, PVP, ValorIva, Cobrar) VALUES ('T2601000002', 1, 'A1', 'Camiseta', 2, 12.1, 21, 1)
GO
INSERT INTO Movimientos (Ticket, Pago, Importe) VALUES ('T2601000002', 2, 24.2)
GO
