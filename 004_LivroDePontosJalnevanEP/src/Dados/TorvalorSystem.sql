-- TorvalorSystem.accdb: backups, restores and local tables, beside the program (004's Aplicacao, 005's AGORAMEMOLocal and LIGACOES_LOCAL).
-- The build turns this file into the SQLite file with `sqlite3 FILE < this file` (Databases.targets).
-- Tables and columns are those the code's SQL names on this connection; dates are DATETIME
-- ('yyyy-MM-dd HH:mm:ss' text), yes/no columns BOOLEAN (0/1), text compared without case.

CREATE TABLE BackUp (
  Numeracao DOUBLE,
  CodigoCopia TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  NomeFicheiro TEXT COLLATE NOCASE,
  DataCopia DATETIME,
  HoraCopia INTEGER,
  MinutoCopia INTEGER,
  Username TEXT COLLATE NOCASE,
  EhCopiaExterna BOOLEAN,
  NumeroRestauros INTEGER
);
CREATE TABLE Restores (
  Numeracao DOUBLE,
  CodigoRestauro TEXT COLLATE NOCASE,
  CodigoCopia TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  DataRestauro DATETIME,
  HoraRestauro DOUBLE,
  MinutoRestauro DOUBLE,
  SegundoRestauro DOUBLE,
  Username TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  EmExecussao BOOLEAN,
  CaminhoDoFicheiro TEXT COLLATE NOCASE
);
CREATE TABLE tb00MinhasTabelas (
  ApelidoDaTabela TEXT COLLATE NOCASE,
  CodigoEstrutura TEXT COLLATE NOCASE,
  CodigoModulo TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Grupo TEXT COLLATE NOCASE,
  NomeChavePrimaria TEXT COLLATE NOCASE,
  NomeDaTabela TEXT COLLATE NOCASE,
  PosicaoGeral TEXT COLLATE NOCASE,
  PosicaoModular TEXT COLLATE NOCASE,
  TipoTabela TEXT COLLATE NOCASE
);
CREATE TABLE tbConfVariaveisstring (
  Grupo TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  Valor TEXT COLLATE NOCASE,
  DescricaoDoGrupo TEXT COLLATE NOCASE
);
CREATE TABLE VariaveisDeSistema (
  Nome TEXT COLLATE NOCASE,
  Valor TEXT COLLATE NOCASE
);
