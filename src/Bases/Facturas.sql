CREATE TABLE Facturas (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Neto DOUBLE, Iva DOUBLE, Total DOUBLE);
CREATE TABLE NotaCredito (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Descripcion TEXT, Cantidad DOUBLE, Precio DOUBLE, Importe DOUBLE);
