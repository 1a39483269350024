CREATE TABLE dolar (dolaroficial REAL, dolarblue REAL, dolarmayorista REAL, tipodolar TEXT);
INSERT INTO dolar (dolaroficial, dolarblue, dolarmayorista, tipodolar) VALUES (0, 0, 0, 'OFICIAL');
