-- The program's database on PostgreSQL, which stands in here for the SQL Server its queries were
-- written for: every table and column that its SQL reads or writes, and what PostgreSQL lacks of
-- the SQL Server dialect that SQL uses (year, month, day, isnull, + between texts).
CREATE FUNCTION year(timestamp) RETURNS integer AS 'SELECT EXTRACT(YEAR FROM $1)::integer' LANGUAGE sql IMMUTABLE;
CREATE FUNCTION month(timestamp) RETURNS integer AS 'SELECT EXTRACT(MONTH FROM $1)::integer' LANGUAGE sql IMMUTABLE;
CREATE FUNCTION day(timestamp) RETURNS integer AS 'SELECT EXTRACT(DAY FROM $1)::integer' LANGUAGE sql IMMUTABLE;
CREATE FUNCTION isnull(anycompatible, anycompatible) RETURNS anycompatible AS 'SELECT COALESCE($1, $2)' LANGUAGE sql IMMUTABLE;
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);

CREATE TABLE ConfiguracionEmpresa (codigo text, Valor text);

-- Dashboard and annual summary
CREATE TABLE Presupuestos (Fecha timestamp, IdCliente integer, IdTienda integer, Total numeric);
CREATE TABLE Albaranes (LIKE Presupuestos);
CREATE TABLE Facturas (LIKE Presupuestos);
CREATE TABLE GastosMensualesF (FechaF timestamp, IdCliente integer, IdTienda integer);
CREATE TABLE Gastos (Fecha timestamp, DescripcionGasto text, Total numeric, gastos numeric, idCliente integer, Cliente integer, tienda integer);
CREATE TABLE facturas_ventas (numero_factura integer, fecha timestamp, precio numeric, unidades numeric, IVA numeric, IVA_aplicado integer, Cliente integer, Tienda integer);
CREATE TABLE devoluciones (id_factura integer, unidades_devueltas numeric, Cliente integer);

-- Day's sales
CREATE TABLE Clientes (id_cliente integer, nombre text, apellidos text, tienda integer);
CREATE TABLE Ventas_dia (Id_Ticket integer, Fecha timestamp, Tienda integer, Empleado text, Id_Cliente integer, Descripcion_Producto text, Motivo text,
    Total numeric, Total_ventas_varias numeric, Total_Web numeric, Firma_Audi text, Id_Desglose integer, Desglose text);
CREATE TABLE Devoluciones_dia (LIKE Ventas_dia);
CREATE TABLE Servidos_dia (LIKE Ventas_dia);
CREATE TABLE Abonos_dia (LIKE Ventas_dia);
CREATE TABLE Breakeven_dia (LIKE Ventas_dia);
CREATE TABLE VentasCabe (codVenta integer, fecha timestamp, fila_id text, NumAlbaran text, referencia text, Cliente_id integer, idtienda integer,
    totalApagar numeric, IVA numeric, descuento numeric, Autodescuento numeric, total numeric);
CREATE TABLE ccabec (idPresupuesto integer, fecha timestamp, fila_id text, Cliente_id integer, tienda integer,
    totalApagar numeric, IVA numeric, descuento numeric, Autodescuento numeric);
CREATE TABLE facventa (NumVenta integer, fecha timestamp, fila_id text, NumAlbaran text, Cliente_id integer, tienda integer,
    baseImponible numeric, IVA numeric, Descuento numeric, rappel numeric);

-- Sales by product
CREATE TABLE configListaProductosNista (idProducto integer, descripcion text, iva numeric, numunidades text, idCliente integer DEFAULT 0, idtienda integer DEFAULT 0);
CREATE TABLE tCabPresupuesto (id integer, pFecha timestamp, idCliente integer, idtienda integer);
CREATE TABLE tCabAlbaranCliente (id integer, aFecha timestamp, aBorrado integer DEFAULT 0, idCliente integer, tienda integer, idtienda integer);
CREATE TABLE tCabFacturaCliente (id integer, fFecha timestamp, idCliente integer, idtienda integer);
CREATE TABLE tLinPresupuesto (idPresupuesto integer, idProducto integer, cantidad numeric, precio numeric, coste numeric);
CREATE TABLE tLinAlbaranCliente (idAlbaran integer, idProducto integer, cantidad numeric, precio numeric, coste numeric);
CREATE TABLE tLinFacturaCliente (idFactura integer, idProducto integer, cantidad numeric, precio numeric, coste numeric);
