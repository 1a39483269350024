CREATE TABLE CajaDiaria (Fecha DATETIME, Concepto TEXT, Entrada REAL, Salida REAL);
CREATE TABLE ChequesEntrada (Numero TEXT, Banco TEXT, Cliente TEXT, Fecha DATETIME, Importe REAL);
