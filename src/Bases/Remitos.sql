CREATE TABLE Remitos (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Total DOUBLE);
CREATE TABLE ImpreRemito (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Patente TEXT, Kms INTEGER, Descripcion TEXT, Cantidad DOUBLE, Precio DOUBLE, Importe DOUBLE);
CREATE TABLE ImprePresupuesto (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Descripcion TEXT, Cantidad DOUBLE, Precio DOUBLE, Importe DOUBLE);
