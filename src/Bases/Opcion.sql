CREATE TABLE dolar (dolaroficial DOUBLE, dolarblue DOUBLE, dolarmayorista DOUBLE, tipodolar TEXT);
INSERT INTO dolar (dolaroficial, dolarblue, dolarmayorista, tipodolar) VALUES (0, 0, 0, 'OFICIAL');
