CREATE TABLE CajaDiaria (Fecha DATETIME, Concepto TEXT, Entrada DOUBLE, Salida DOUBLE);
CREATE TABLE ChequesEntrada (Numero TEXT, Banco TEXT, Cliente TEXT, Fecha DATETIME, Importe DOUBLE);
