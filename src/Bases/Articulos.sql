CREATE TABLE Movimientos (Fecha DATETIME, Codigo TEXT, Descripcion TEXT, Cantidad REAL, Precio REAL);
