CREATE TABLE dolar (dolaroficial DOUBLE CHECK (typeof(dolaroficial) = 'real'), dolarblue DOUBLE CHECK (typeof(dolarblue) = 'real'), dolarmayorista DOUBLE CHECK (typeof(dolarmayorista) = 'real'), tipodolar TEXT);
INSERT INTO dolar (dolaroficial, dolarblue, dolarmayorista, tipodolar) VALUES (0, 0, 0, 'OFICIAL');
