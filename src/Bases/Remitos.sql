CREATE TABLE Remitos (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Total REAL);
CREATE TABLE ImpreRemito (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Patente TEXT, Kms INTEGER, Descripcion TEXT, Cantidad REAL, Precio REAL, Importe REAL);
CREATE TABLE ImprePresupuesto (Numero INTEGER, Fecha DATETIME, Cliente TEXT, Descripcion TEXT, Cantidad REAL, Precio REAL, Importe REAL);
