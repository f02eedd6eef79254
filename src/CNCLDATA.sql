-- The catalogue that the program reads as CNCLDATA.MDB, in its plainest form: an SQLite script.
-- The README's start command makes CNCLDATA.MDB from it in the folder the program runs in.
-- Yes/No columns are BOOLEAN and dates DATETIME, so the reader gives Boolean and Date as Jet
-- does; text is compared without case, as in Jet. Stored picture paths begin with "/", since the
-- forms append them to the current folder.

CREATE TABLE MarcasFiltros ([Codigo da MarcaFiltro] INTEGER PRIMARY KEY, [Marca do filtro] TEXT COLLATE NOCASE, Imagem TEXT COLLATE NOCASE);
CREATE TABLE Gestor (Empresa TEXT COLLATE NOCASE, Morada TEXT COLLATE NOCASE, Localidade TEXT COLLATE NOCASE, [Codigo Postal] TEXT COLLATE NOCASE, Telefones TEXT COLLATE NOCASE, Fax TEXT COLLATE NOCASE, [Home page] TEXT COLLATE NOCASE, Email TEXT COLLATE NOCASE, GPS TEXT COLLATE NOCASE, [Data producao] DATETIME, [Marca produzida] INTEGER);
CREATE TABLE MarcasVE ([Codigo da marcaVE] INTEGER PRIMARY KEY, Marca TEXT COLLATE NOCASE, [Codigo da classe] TEXT COLLATE NOCASE);
CREATE TABLE Modelos ([Codigo do modelo] INTEGER PRIMARY KEY, [Codigo da marcaVE] INTEGER, Modelo TEXT COLLATE NOCASE);
CREATE TABLE TiposModelos ([Codigo do tipo] INTEGER PRIMARY KEY, [Codigo do modelo] INTEGER, Tipo TEXT COLLATE NOCASE, Ano TEXT COLLATE NOCASE, Motor TEXT COLLATE NOCASE);
CREATE TABLE Variantes ([Codigo do tipo] INTEGER, Ordem INTEGER, Notas TEXT COLLATE NOCASE, Ano TEXT COLLATE NOCASE);
CREATE TABLE TiposFiltro ([Codigo TipoFiltro] INTEGER PRIMARY KEY, Natureza INTEGER, Imagem TEXT COLLATE NOCASE);
CREATE TABLE Filtros (Referencia TEXT COLLATE NOCASE PRIMARY KEY, [Codigo TipoFiltro] INTEGER, A REAL, B REAL, C REAL, D REAL, E REAL, F REAL, G TEXT COLLATE NOCASE, H TEXT COLLATE NOCASE, I BOOLEAN, J BOOLEAN, K BOOLEAN, L BOOLEAN, Activo BOOLEAN, Imagem TEXT COLLATE NOCASE, Montagem TEXT COLLATE NOCASE, [Data da criacao] DATETIME, [Data da desactivacao] DATETIME, [Substituido por] TEXT COLLATE NOCASE);
CREATE TABLE Aplicacoes ([Codigo do tipo] INTEGER, Ordem INTEGER, Referencia TEXT COLLATE NOCASE, Natureza INTEGER);
CREATE TABLE Equivalencias (Referencia TEXT COLLATE NOCASE, [Codigo da MarcaFiltro] INTEGER, [Referencia externa] TEXT COLLATE NOCASE);

INSERT INTO MarcasFiltros VALUES (1, 'ACME', '/imagens/logo.png'), (2, 'RIVAL', '/imagens/logo.png');
INSERT INTO Gestor VALUES ('Filtros Exemplo, Lda.', 'Rua das Flores, 10', 'Lisboa', '1000-001', '+351 210 000 000', '+351 210 000 001', 'www.example.com', 'info@example.com', '38.7223 N, 9.1393 W', '2026-03-01', 1);

-- Classes: A cars, B buses and trucks, C motorcycles, D engines.
INSERT INTO MarcasVE VALUES (1, 'VOLTA', 'A'), (2, 'AURA', 'A'), (3, 'TRUCKO', 'B');
INSERT INTO Modelos VALUES (10, 1, 'Sprint'), (11, 1, 'Berlina'), (12, 2, 'Compacto'), (13, 3, 'Pesado');
INSERT INTO TiposModelos VALUES
  (100, 10, 'Sprint 1.5 D', '2003-2008', 'Diesel 1.5 75cv'),
  (101, 10, 'Sprint 1.2', '2001-2005', 'Gasolina 1.2 60cv'),
  (102, 11, 'Berlina 2.0', '2004-2010', 'Gasolina 2.0 140cv'),
  (103, 12, 'Compacto 1.0', '2008-2014', 'Gasolina 1.0 68cv'),
  (104, 13, 'Pesado 18 T', '1998-2006', 'Diesel 12.0 420cv');
INSERT INTO Variantes VALUES
  (100, 1, 'Até chassis 54321', '2003-2005'), (100, 2, 'Desde chassis 54322', '2005-2008'),
  (101, 1, NULL, NULL), (102, 1, 'Com ar condicionado', '2004-2010'),
  (103, 1, NULL, '2008-2014'), (104, 1, 'Motor D12', NULL);

-- Natureza: 1 air, 2 oil, 3 fuel, 4 cabin.
INSERT INTO TiposFiltro VALUES (1, 1, '/imagens/tipo_ar.png'), (2, 2, '/imagens/tipo_oleo.png'), (3, 3, '/imagens/tipo_combustivel.png'), (4, 4, '/imagens/tipo_habitaculo.png');
INSERT INTO Filtros VALUES
  ('F001', 1, 250, 240, 120, 110, 60, 62, NULL, NULL, FALSE, FALSE, FALSE, FALSE, TRUE, '/imagens/filtro_ar.png', '/imagens/montagem_F001.png', '2019-05-10', NULL, NULL),
  ('F002', 2, 76, 72, 62, 0, 85, 88, 'M20x1.5', NULL, TRUE, TRUE, FALSE, FALSE, TRUE, '/imagens/filtro_oleo.png', NULL, '2018-01-15', NULL, NULL),
  ('F003', 3, 86, 80, 0, 0, 150, 155, '3/4-16 UNF', 'M14x1.5', FALSE, FALSE, FALSE, TRUE, TRUE, '/imagens/filtro_combustivel.png', '/imagens/montagem_em_falta.png', '2020-09-01', NULL, NULL),
  ('F004', 4, 280, 270, 200, 190, 30, 30, NULL, NULL, FALSE, FALSE, FALSE, FALSE, TRUE, '/imagens/filtro_habitaculo.png', '', '2021-03-20', NULL, NULL),
  ('F005', 2, 93, 90, 71, 62, 100, 104, '3/4-16 UNF', NULL, TRUE, FALSE, TRUE, FALSE, TRUE, '/imagens/filtro_oleo.png', NULL, '2017-11-02', NULL, NULL),
  ('F006', 1, 300, 290, 150, 140, 75, 78, NULL, NULL, FALSE, FALSE, FALSE, FALSE, TRUE, '/imagens/filtro_ar.png', NULL, '2026-02-10', NULL, NULL),
  ('F007', 2, 76, 72, 62, 0, 80, 84, 'M20x1.5', NULL, TRUE, FALSE, FALSE, FALSE, FALSE, '/imagens/filtro_oleo.png', NULL, '2010-04-01', '2025-06-30', 'F002'),
  ('F008', 3, 70, 66, 0, 0, 120, 124, 'M12x1.5', NULL, FALSE, FALSE, FALSE, FALSE, FALSE, '/imagens/filtro_combustivel.png', NULL, '2009-02-01', '2024-12-31', NULL);
INSERT INTO Aplicacoes VALUES
  (100, 1, 'F001', 1), (100, 1, 'F002', 2), (100, 1, 'F003', 3), (100, 1, 'F004', 4),
  (100, 2, 'F001', 1), (100, 2, 'F005', 2), (100, 2, 'F003', 3),
  (101, 1, 'F006', 1), (101, 1, 'F005', 2),
  (102, 1, 'F006', 1), (102, 1, 'F002', 2), (102, 1, 'F004', 4),
  (103, 1, 'F001', 1), (103, 1, 'F007', 2),
  (104, 1, 'F003', 3);
INSERT INTO Equivalencias VALUES
  ('F001', 1, 'AC 100'), ('F002', 1, 'AC 200'), ('F003', 1, 'AC 300'), ('F004', 1, 'AC 400'),
  ('F005', 1, 'AC 210'), ('F006', 1, 'AC 110'), ('F007', 1, 'AC 190'), ('F008', 1, 'AC 290'),
  ('F001', 2, 'R-5100'), ('F002', 2, 'R-5200'), ('F003', 2, 'R-5300'), ('F004', 2, 'R-5400'),
  ('F005', 2, 'R-5210'), ('F006', 2, 'R-5110'), ('F007', 2, 'R-5190');
