CREATE TABLE Clientes (Codigo INTEGER, Nombre TEXT, Direccion TEXT, Telefono TEXT, Cuit TEXT);
CREATE TABLE Recibo (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Concepto TEXT, Importe DOUBLE);
CREATE TABLE CtaCteArticulos (Cliente TEXT, Fecha DATETIME, Codigo TEXT, Descripcion TEXT, Cantidad DOUBLE, Precio DOUBLE, Importe DOUBLE, Facturado INTEGER);
