CREATE TABLE Facturas (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Neto REAL, Iva REAL, Total REAL);
CREATE TABLE NotaCredito (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Descripcion TEXT, Cantidad REAL, Precio REAL, Importe REAL);
