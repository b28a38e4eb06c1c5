-- MenataSystem.accdb: the program's own settings, beside the program (006's Aplicacao and ModuloAplicacao).
-- The build turns this file into the SQLite file with `sqlite3 FILE < this file` (Databases.targets).
-- Tables and columns are those the code's SQL names on this connection; dates are DATETIME
-- ('yyyy-MM-dd HH:mm:ss' text), yes/no columns BOOLEAN (0/1), text compared without case; yes/no and
-- number columns default to 0 (False) as Access's do, so a row the code adds without them reads back.

CREATE TABLE BackUp (
  Numeracao INTEGER DEFAULT 0,
  CodigoCopia TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  NomeFicheiro TEXT COLLATE NOCASE,
  DataCopia DATETIME,
  HoraCopia INTEGER DEFAULT 0,
  MinutoCopia INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  EhCopiaExterna BOOLEAN DEFAULT 0,
  NumeroRestauros INTEGER DEFAULT 0
);
CREATE TABLE Restores (
  Numeracao DOUBLE DEFAULT 0,
  CodigoRestauro TEXT COLLATE NOCASE,
  CodigoCopia TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  DataRestauro DATETIME,
  HoraRestauro DOUBLE DEFAULT 0,
  MinutoRestauro DOUBLE DEFAULT 0,
  SegundoRestauro DOUBLE DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EmExecussao BOOLEAN DEFAULT 0,
  CaminhoDoFicheiro TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Cores (
  Codigo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb00Pakages (
  CodigoDoModulo TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  DataInstalacao TEXT COLLATE NOCASE,
  DataRegisto TEXT COLLATE NOCASE,
  DataUltimaActualizacao TEXT COLLATE NOCASE,
  EmUso BOOLEAN DEFAULT 0,
  EstadoDeActividade TEXT COLLATE NOCASE,
  Licenciado BOOLEAN DEFAULT 0,
  NomeDoComputador TEXT COLLATE NOCASE,
  NomeDoModulo TEXT COLLATE NOCASE,
  NomePacote TEXT COLLATE NOCASE,
  NumeroOrdem TEXT COLLATE NOCASE,
  OrdemDeEmpacotamento TEXT COLLATE NOCASE,
  Serial TEXT COLLATE NOCASE,
  TipoPacote TEXT COLLATE NOCASE
);
CREATE TABLE tb00Registos (
  CodigoDoModulo TEXT COLLATE NOCASE,
  DataInstalacao DATETIME,
  DataRegisto DATETIME,
  DataUltimaActualizacao DATETIME,
  EstadoDeActividade BOOLEAN DEFAULT 0,
  LastKeyTime TEXT COLLATE NOCASE,
  NomeDoComputador TEXT COLLATE NOCASE,
  NomeDoModulo TEXT COLLATE NOCASE,
  ParceiroKey TEXT COLLATE NOCASE,
  Serial TEXT COLLATE NOCASE
);
CREATE TABLE TbModelos (
  CodigoTamanho TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  CodigoModelo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Ordem TEXT COLLATE NOCASE
);
-- First-run rows: the delivery note (GR) and the guarantee letter (NG) the sales settings offer, goods and services
-- (FzConfigVendas: types GRVD / GRPS at TGRVDA4 / TGRPSA4, NGVD at TNGVD, TNGPS at TNGPS), in the models the code
-- names for them (the services' delivery note SNE06, guarantee letter SNG01: Fz013MenuPSUniversal).
INSERT INTO TbModelos (CodigoTamanho, CodigoTipoDocumento, CodigoModelo, Designacao, Apelido, Comentario, Excluido, Ordem) VALUES
  ('TGRVDA4', 'GRVD', 'TGRVDA4SNE06', 'SNE06', 'SNE06', '', 0, '1'), ('TGRPSA4', 'GRPS', 'TGRPSA4SNE06', 'SNE06', 'SNE06', '', 0, '1'),
  ('TNGVD', 'NGVD', 'TNGVDSNG01', 'SNG01', 'SNG01', '', 0, '1'), ('TNGPS', 'TNGPS', 'TNGPSSNG01', 'SNG01', 'SNG01', '', 0, '1');
CREATE TABLE TbTamanhos (
  CodigoTamanho TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoTipoDocumento TEXT COLLATE NOCASE
);
CREATE TABLE TbTiposDocumentos (
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE VariaveisDeSistema (
  Nome TEXT COLLATE NOCASE,
  Valor TEXT COLLATE NOCASE
);
CREATE TABLE VeriaveisDoMomento (
  DoubleDoMomento DOUBLE DEFAULT 0
);

-- First-run rows: what the start path and the jobs read before a user can enter it.
-- PrimeiraVez: "Não" is what the code's upgrade window leaves after an install (F000021_UPGRADE), so the
-- start goes to the login. Servidor "Aqui": the program's own folder (jalnevan under Dados/Bancos/ there).
-- MyNsabi / MyNsabiYeto: the RSA key pair (private / public, .NET XML) the start checks with
-- VERIFICAR_PARIDADE_DAS_CHAVES; one pair made for this install.
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('PrimeiraVez', 'Não');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('Servidor', 'Aqui');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('ServidorRegistrations', '');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('Package', 'ALL');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('FotoAmbiente', 'Nenhum');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('CodigoDoMomento', '0');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('RestauroPorOrganizar', 'Não');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('BacUpEmCurso', 'Não');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('IamProgramingNow', 'Não');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('Versao', '');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('MyNsabi', '<RSAKeyValue><Modulus>ooW2tWA/dShJRmhj9nFYHnpJ+kQisdPTeCrmdn5FcPTakYVIcwhui1T7DgOHbtCEH7FBZXBVmqr6sC9txpOYJY63oaoLJVC7PFpy0vdSXZrQ2wMWc3U4bVEFX605k8AU7SZ7/QlIfSWHa+EvRnoMk1qWLqpbTrGE+pi6aXZLrSc=</Modulus><Exponent>AQAB</Exponent><P>1NkNBo7s/lzFWx1YY3ns4GJrl5gD/GCVsp2PrYcr/65I/0JCIAKp6k/bevwzoxlOHosKQ1BfhidG0DO0ybzMdQ==</P><Q>w3i7rhEnjCVLR0la55pcmcRT0npe/P9WvfwQIiCU9vof1VjxeJ/24ccVXDadzxVMkU8pRyWgxHbgebhvIttPqw==</Q><DP>OIzCTS/D/4CeXqrZRPSr3qHHfCtDQ9ZVb3M1LSFwqyme81KjRuXuRvaYlYBUJ80dWDgQrfm4p2fgBIj4S3EB0Q==</DP><DQ>EVBnZ2KzmxFOmrDfsXYVz7T5K8KVGVnQqCFkmHFEYKAFI9OuB947cwI8XR+lWMttLc3SPTATDnPtLDru9Spx4w==</DQ><InverseQ>eIyo+XNEMwdb50JxDF22fBcYcvcRi8/ERUnUJFJ5FhckvbO4GQ/xDqPIgPHb1r9QubSpG0AplTBKGUfg7f+tbw==</InverseQ><D>dGHSlBIHf0tJJc1NgEZsdu7VmQ0/1x48ujnmbYZBDgGZn0nVtuKb3tUNL1zhmD5jzxotHYoTEz5LZO2h6+j3sxEYoAQnFo0Mlb0nmWrLzbgSeM7btT4qrSeIoY32hf7N4feMRFSRwbiers1Y5ymqEA+bq9qMZ9eShlFRr0RLvZk=</D></RSAKeyValue>');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('MyNsabiYeto', '<RSAKeyValue><Modulus>ooW2tWA/dShJRmhj9nFYHnpJ+kQisdPTeCrmdn5FcPTakYVIcwhui1T7DgOHbtCEH7FBZXBVmqr6sC9txpOYJY63oaoLJVC7PFpy0vdSXZrQ2wMWc3U4bVEFX605k8AU7SZ7/QlIfSWHa+EvRnoMk1qWLqpbTrGE+pi6aXZLrSc=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>');
INSERT INTO VeriaveisDoMomento (DoubleDoMomento) VALUES (0);
-- The packages (modules) the menus ask for by code, in use; and their registrations as the code's
-- installer leaves them: Serial 'Demo' (no licence serial is made), not licensed. Their TipoPacote is
-- not 'Pacote', which the package screen hides (PacotesDeInstalacao.LISTAR_MODULOS), and their order
-- is the one the package code is made in (GERAR_CODIGO_DO_PACOTE_COMPLETO).
INSERT INTO tb00Pakages (CodigoPacote, NomePacote, CodigoDoModulo, NomeDoModulo, EmUso, Serial, Licenciado, TipoPacote, NumeroOrdem, OrdemDeEmpacotamento) VALUES ('A', 'A', 'A', 'A', 1, 'Demo', 0, 'Modulo', '1', '1');
INSERT INTO tb00Pakages (CodigoPacote, NomePacote, CodigoDoModulo, NomeDoModulo, EmUso, Serial, Licenciado, TipoPacote, NumeroOrdem, OrdemDeEmpacotamento) VALUES ('B', 'B', 'B', 'B', 1, 'Demo', 0, 'Modulo', '2', '2');
INSERT INTO tb00Pakages (CodigoPacote, NomePacote, CodigoDoModulo, NomeDoModulo, EmUso, Serial, Licenciado, TipoPacote, NumeroOrdem, OrdemDeEmpacotamento) VALUES ('C', 'C', 'C', 'C', 1, 'Demo', 0, 'Modulo', '3', '3');
INSERT INTO tb00Pakages (CodigoPacote, NomePacote, CodigoDoModulo, NomeDoModulo, EmUso, Serial, Licenciado, TipoPacote, NumeroOrdem, OrdemDeEmpacotamento) VALUES ('D', 'D', 'D', 'D', 1, 'Demo', 0, 'Modulo', '4', '4');
INSERT INTO tb00Pakages (CodigoPacote, NomePacote, CodigoDoModulo, NomeDoModulo, EmUso, Serial, Licenciado, TipoPacote, NumeroOrdem, OrdemDeEmpacotamento) VALUES ('E', 'E', 'E', 'E', 1, 'Demo', 0, 'Modulo', '5', '5');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'A', 'A', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'B', 'B', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'C', 'C', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'D', 'D', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'E', 'E', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
-- The document sizes and models the sales settings screen offers (005 FzConfigVendas, through
-- LocalTamanhoDeFactura and LocalModeloDeFactura), per document type it names: FTVM / FTPS the FT of
-- goods / services, FRVM / FRPS the FR. "A4" is the size the print paths compare against (the A4 invoice,
-- FrmFacturaBig2023); an FT always prints on it. The FR may also print on small paper, the size the code
-- names for it, "AG08" (ModuloFACTURINHA; the service tickets print on AG08 with model FR01). A size code is
-- "T" + type + size, as the codes the screen names itself (TGRVDA4). Each size has template 01, whose
-- code ends in its number (FrmFacturaBig2023 reads it from the last two digits): "FT01", "FR01".
INSERT INTO TbTamanhos (CodigoTamanho, Designacao, Apelido, Comentario, Excluido, CodigoTipoDocumento) VALUES
  ('TFTVMA4', 'A4', 'A4', '', 0, 'FTVM'), ('TFTPSA4', 'A4', 'A4', '', 0, 'FTPS'),
  ('TFRVMA4', 'A4', 'A4', '', 0, 'FRVM'), ('TFRPSA4', 'A4', 'A4', '', 0, 'FRPS'),
  ('TFRVMAG08', 'AG08', 'AG08', '', 0, 'FRVM'), ('TFRPSAG08', 'AG08', 'AG08', '', 0, 'FRPS');
INSERT INTO TbModelos (CodigoTamanho, CodigoTipoDocumento, CodigoModelo, Designacao, Apelido, Comentario, Excluido, Ordem) VALUES
  ('TFTVMA4', 'FTVM', 'TFTVMA4FT01', 'FT01', 'FT01', '', 0, '1'), ('TFTPSA4', 'FTPS', 'TFTPSA4FT01', 'FT01', 'FT01', '', 0, '1'),
  ('TFRVMA4', 'FRVM', 'TFRVMA4FR01', 'FR01', 'FR01', '', 0, '1'), ('TFRPSA4', 'FRPS', 'TFRPSA4FR01', 'FR01', 'FR01', '', 0, '1'),
  ('TFRVMAG08', 'FRVM', 'TFRVMAG08FR01', 'FR01', 'FR01', '', 0, '1'), ('TFRPSAG08', 'FRPS', 'TFRPSAG08FR01', 'FR01', 'FR01', '', 0, '1');
