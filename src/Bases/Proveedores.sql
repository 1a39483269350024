CREATE TABLE Proveedores (Codigo INTEGER, Nombre TEXT, Direccion TEXT, Telefono TEXT, Cuit TEXT);
CREATE TABLE Pagos (Fecha DATETIME, Proveedor TEXT, Concepto TEXT, Importe DOUBLE);
