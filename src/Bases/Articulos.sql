CREATE TABLE Movimientos (Fecha DATETIME, Codigo TEXT, Descripcion TEXT, Cantidad DOUBLE, Precio DOUBLE);
