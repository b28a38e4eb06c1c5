-- TorvalorSystem.accdb: backups, restores and local tables, beside the program (004's Aplicacao, 005's AGORAMEMOLocal and LIGACOES_LOCAL).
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
CREATE TABLE Preferencias (
  TamanhoDaFactura TEXT COLLATE NOCASE,
  ModeloDaFactura TEXT COLLATE NOCASE,
  NumeroDeCopias INTEGER DEFAULT 0,
  PrevisualizarPrimeiro BOOLEAN DEFAULT 0,
  MostrarValorPorExtenso BOOLEAN DEFAULT 0,
  MostrarValorEmDolar BOOLEAN DEFAULT 0,
  TempoDeAlertaDeVencimento INTEGER DEFAULT 0,
  UsarLimiteMaximoNosProdutos BOOLEAN DEFAULT 0,
  TextoDaNotaDeGarrantia TEXT COLLATE NOCASE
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
CREATE TABLE tb00CategoriasGastos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN DEFAULT 0,
  Classe INTEGER DEFAULT 0,
  Conta INTEGER DEFAULT 0,
  SubContaPai TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  CodigoClasseGasto TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb00ClasseGastos (
  Numeracao INTEGER DEFAULT 0,
  CodigoClasseGasto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  Ehpadrao BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Classe INTEGER DEFAULT 0,
  Conta INTEGER DEFAULT 0,
  SubContaPai TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Direitos (
  Numeracao INTEGER DEFAULT 0,
  CodigoDireito TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  CodigoModulo TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE Tb00DireitosDaCategoria (
  Numeracao INTEGER DEFAULT 0,
  CodigoTipoUtilizador TEXT COLLATE NOCASE,
  CodigoDireito TEXT COLLATE NOCASE,
  CodigoDireitoDaCategoria TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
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
CREATE TABLE Tb00Modulos (
  Numeracao INTEGER DEFAULT 0,
  CodigoModulo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE Tb00Municipios (
  CodigoMunicipio TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhCapital BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Numeracao TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Paises (
  CodigoPais TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb00ParametrosEmpresa (
  Designacao TEXT COLLATE NOCASE,
  Contribuinte TEXT COLLATE NOCASE,
  Sede TEXT COLLATE NOCASE,
  Tipo TEXT COLLATE NOCASE,
  Tamanho TEXT COLLATE NOCASE,
  Gerente TEXT COLLATE NOCASE,
  Endereco TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Site TEXT COLLATE NOCASE,
  Telefone1 TEXT COLLATE NOCASE,
  Telefone2 TEXT COLLATE NOCASE,
  CapitalSocial TEXT COLLATE NOCASE,
  Provincia TEXT COLLATE NOCASE,
  LogotipoExclido BOOLEAN DEFAULT 0,
  Actividade TEXT COLLATE NOCASE,
  ComentarioRodapeDaFactura TEXT COLLATE NOCASE,
  EnderecoDoFacebook TEXT COLLATE NOCASE,
  NumeroINSS TEXT COLLATE NOCASE
);
CREATE TABLE tb00PreferenciasGerais (
  Nome TEXT COLLATE NOCASE,
  Valor DOUBLE DEFAULT 0,
  Obs TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Provincias (
  CodigoPais TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhCapital BOOLEAN DEFAULT 0
);
CREATE TABLE Tb00TiposDeUtilizadores (
  Numeracao INTEGER DEFAULT 0,
  CodigoTipoUtilizador TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE Tb00Utilizadores (
  CodigoTipoUtilizador TEXT COLLATE NOCASE,
  NomeDeUsuario TEXT COLLATE NOCASE,
  PalavraPasse TEXT COLLATE NOCASE,
  NomeCompleto TEXT COLLATE NOCASE,
  Genero TEXT COLLATE NOCASE,
  Conectado BOOLEAN DEFAULT 0,
  Estado TEXT COLLATE NOCASE,
  LastLoginDate DATETIME,
  TentativasRestantes INTEGER DEFAULT 0,
  NextUpDateDate DATETIME,
  CaminhoDaFoto TEXT COLLATE NOCASE,
  TelefoneDoUsuario TEXT COLLATE NOCASE
);
CREATE TABLE tb011CategoriaServicos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb01CategoriaClientes (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaCliente TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb01CategoriaFornecedores (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaFornecedor TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb01Clientes (
  Numeracao INTEGER DEFAULT 0,
  CodigoCliente TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoCategoriaCliente TEXT COLLATE NOCASE,
  Endereco TEXT COLLATE NOCASE,
  Telefone1 TEXT COLLATE NOCASE,
  Telefone2 TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Site TEXT COLLATE NOCASE,
  Contribuinte TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoDeContas TEXT COLLATE NOCASE,
  NomeCidade TEXT COLLATE NOCASE,
  CodigoPostal TEXT COLLATE NOCASE,
  NumeroDoFax TEXT COLLATE NOCASE,
  IdAutoFacturacao TEXT COLLATE NOCASE,
  EnderecoDeExpedicao TEXT COLLATE NOCASE,
  EnderecoDeFacturacao TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  CodigoMunicipio TEXT COLLATE NOCASE,
  CodigoPais TEXT COLLATE NOCASE,
  NomeDaRua TEXT COLLATE NOCASE,
  NumeroDaPorta TEXT COLLATE NOCASE,
  NomeDeContactoNaEmpresa TEXT COLLATE NOCASE,
  LimiteDeCredito TEXT COLLATE NOCASE,
  CompanyName TEXT COLLATE NOCASE,
  EnderecoPadraoXML TEXT COLLATE NOCASE,
  NumeroComprasDeProduto INTEGER DEFAULT 0,
  NumeroComprasDeServicos INTEGER DEFAULT 0,
  VolumeDeCompras TEXT COLLATE NOCASE,
  DataDaPrimeiraCompra DATETIME,
  DataDaUltimaCompra DATETIME,
  SaldoContacorrente DOUBLE DEFAULT 0,
  CanalDeNotificacao TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  GeneroDoCliente TEXT COLLATE NOCASE,
  TipoDeContabilidade TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  Fotografia BLOB,
  Telefone TEXT COLLATE NOCASE
);
CREATE TABLE tb01ClientesDividas (
  Numeracao INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoDivida TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  Recepcao TEXT COLLATE NOCASE,
  Pagamento TEXT COLLATE NOCASE,
  DataRecepcao DATETIME,
  DataPagamento DATETIME,
  Username TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb01EnderecosDeClientes (
  Numeracao INTEGER DEFAULT 0,
  CodigoEnderecoCliente TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoPais TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  NomeCidade TEXT COLLATE NOCASE,
  NomeDaRua TEXT COLLATE NOCASE,
  NumeroDaPorta TEXT COLLATE NOCASE,
  CodigoPostal TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Padrao BOOLEAN DEFAULT 0,
  EnderecoXML TEXT COLLATE NOCASE,
  PontoDeReferencia TEXT COLLATE NOCASE
);
CREATE TABLE tb01EnderecosDeFornecedores (
  Numeracao INTEGER DEFAULT 0,
  CodigoEnderecoFornecedor TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  CodigoPais TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  NomeCidade TEXT COLLATE NOCASE,
  NomeDaRua TEXT COLLATE NOCASE,
  NumeroDaPorta TEXT COLLATE NOCASE,
  CodigoPostal TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Padrao BOOLEAN DEFAULT 0,
  EnderecoXML TEXT COLLATE NOCASE,
  PontoDeReferencia TEXT COLLATE NOCASE
);
CREATE TABLE tb01Fornecedores (
  Numeracao INTEGER DEFAULT 0,
  CodigoFornecedor TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoCategoriaFornecedor TEXT COLLATE NOCASE,
  Endereco TEXT COLLATE NOCASE,
  Telefone1 TEXT COLLATE NOCASE,
  Telefone2 TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Site TEXT COLLATE NOCASE,
  Contribuinte TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoDeContas TEXT COLLATE NOCASE,
  NomeCidade TEXT COLLATE NOCASE,
  CodigoPostal TEXT COLLATE NOCASE,
  NumeroDoFax TEXT COLLATE NOCASE,
  IdAutoFacturacao TEXT COLLATE NOCASE,
  EnderecoDeExpedicao TEXT COLLATE NOCASE,
  EnderecoDeFacturacao TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  CodigoMunicipio TEXT COLLATE NOCASE,
  CodigoPais TEXT COLLATE NOCASE,
  NomeDaRua TEXT COLLATE NOCASE,
  NumeroDaPorta TEXT COLLATE NOCASE,
  NomeDeContactoNaEmpresa TEXT COLLATE NOCASE,
  LimiteDeCredito TEXT COLLATE NOCASE,
  CompanyName TEXT COLLATE NOCASE,
  EnderecoPadraoXML TEXT COLLATE NOCASE,
  NumeroComprasDeProduto INTEGER DEFAULT 0,
  NumeroComprasDeServicos INTEGER DEFAULT 0,
  VolumeDeCompras TEXT COLLATE NOCASE,
  DataDaPrimeiraCompra DATETIME,
  DataDaUltimaCompra DATETIME,
  SaldoContacorrente DOUBLE DEFAULT 0,
  CanalDeNotificacao TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  GeneroDoFornecedor TEXT COLLATE NOCASE,
  TipoDeContabilidade TEXT COLLATE NOCASE,
  CodigoCategoriaCliente TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  Fotografia BLOB
);
CREATE TABLE tb01MovimentosDoCliente (
  Numeracao INTEGER DEFAULT 0,
  CodigoMovimento TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  TipoEntidade TEXT COLLATE NOCASE,
  TipoMovimento TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorMovimento DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DataHoraRegisto DATETIME,
  NomeDeUsuario TEXT COLLATE NOCASE,
  SaldoInicial DOUBLE DEFAULT 0,
  SaldoFinal DOUBLE DEFAULT 0,
  CodigoDoDocumento TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Padrao BOOLEAN DEFAULT 0,
  EsteRegistoEhFiscal BOOLEAN DEFAULT 0,
  ValorDebito DOUBLE DEFAULT 0,
  ValorCredito DOUBLE DEFAULT 0,
  SaldoDoMovimento DOUBLE DEFAULT 0,
  FoiAnulado BOOLEAN DEFAULT 0,
  MotivoDaAnulacao TEXT COLLATE NOCASE
);
CREATE TABLE tb03CategoriaProdutos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  CodigoSuperCategoriaProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb03MicroCategoriaProdutos (
  Numeracao INTEGER DEFAULT 0,
  CodigoMicroCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb03SuperCategoriaProdutos (
  Numeracao INTEGER DEFAULT 0,
  CodigoSuperCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb03UnidadeProdutos (
  Numeracao INTEGER DEFAULT 0,
  CodigoUnidadeProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Abreviatura TEXT COLLATE NOCASE
);
CREATE TABLE tb08CategoriaKilapiConcebido (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoria TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb100ActEncoAGT (
  CodigoDaActividadeEconomica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb100CategoriaImpostos (
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  AditeMontanteFixo BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb100FormasDePgmto (
  Numeracao INTEGER DEFAULT 0,
  CodigoForma TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  VamosUsar BOOLEAN DEFAULT 0,
  Conta TEXT COLLATE NOCASE,
  TaxaDesconto DOUBLE DEFAULT 0
);
CREATE TABLE tb100Impostos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  CodigoImposto TEXT COLLATE NOCASE,
  PaisDoImposto TEXT COLLATE NOCASE,
  CodigoImpostoAGT TEXT COLLATE NOCASE,
  DescricaoDoImposto TEXT COLLATE NOCASE,
  DataDeFimDeVigencia DATETIME,
  EhEstatico BOOLEAN DEFAULT 0,
  TaxaDoImposto DOUBLE DEFAULT 0,
  MontanteDoImposto DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Estado TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  RegimeDoIva TEXT COLLATE NOCASE,
  ObsDonoDoIVA TEXT COLLATE NOCASE
);
CREATE TABLE tb100Moedas (
  Numeracao INTEGER DEFAULT 0,
  CodigoMoeda TEXT COLLATE NOCASE,
  NomeDaMoeda TEXT COLLATE NOCASE,
  TaxaDeCambio TEXT COLLATE NOCASE,
  Activo BOOLEAN DEFAULT 0,
  Padrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb100MotivosDeIsencao (
  NumeracaoDoGrupo TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  DescricaoAGT TEXT COLLATE NOCASE,
  RegimeDoIVA TEXT COLLATE NOCASE,
  DescricaoSigenatica TEXT COLLATE NOCASE,
  EhParanada BOOLEAN DEFAULT 0,
  Lei TEXT COLLATE NOCASE,
  Numeracao INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Activo BOOLEAN DEFAULT 0
);
CREATE TABLE tb100RegimesDeImposto (
  Numeracao INTEGER DEFAULT 0,
  CodigoRegime TEXT COLLATE NOCASE,
  NomeDoRegime TEXT COLLATE NOCASE
);
CREATE TABLE tb100TiposDocAGT (
  Numeracao INTEGER DEFAULT 0,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Modulo TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoSerieAplicacao TEXT COLLATE NOCASE,
  CodigoSerieManual TEXT COLLATE NOCASE,
  CodigoSerieIntegrado TEXT COLLATE NOCASE,
  ModeloDaFactura TEXT COLLATE NOCASE
);
CREATE TABLE tb12Bancos (
  Numeracao INTEGER DEFAULT 0,
  CodigoDoBanco TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Abreviatura TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tbConfVariaveisAssinantes (
  NumeroOrdem TEXT COLLATE NOCASE,
  CodigoAssinante TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TituloDoAssinante TEXT COLLATE NOCASE,
  TituloHonorifico TEXT COLLATE NOCASE,
  NomeDoAssinante TEXT COLLATE NOCASE,
  Genero TEXT COLLATE NOCASE
);
CREATE TABLE tbConfVariaveisstring (
  Grupo TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  Valor TEXT COLLATE NOCASE,
  DescricaoDoGrupo TEXT COLLATE NOCASE
);
CREATE TABLE tbConfVariaveisStringRich (
  Grupo TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  Valor TEXT COLLATE NOCASE,
  DescricaoDoGrupo TEXT COLLATE NOCASE
);
CREATE TABLE tbConfVariveisBoleanas (
  Grupo TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  Valor BOOLEAN DEFAULT 0,
  DescricaoDoGrupo TEXT COLLATE NOCASE
);
CREATE TABLE tbConfVariveisDatas (
  Grupo TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  Valor DATETIME,
  DescricaoDoGrupo TEXT COLLATE NOCASE
);
CREATE TABLE tbConfVariveisInteiras (
  Grupo TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  Valor INTEGER DEFAULT 0,
  DescricaoDoGrupo TEXT COLLATE NOCASE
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
CREATE TABLE VariaveisDeSistema (
  Nome TEXT COLLATE NOCASE,
  Valor TEXT COLLATE NOCASE
);

-- First-run rows: what the start path and the jobs read before a user can enter it.
-- 004's Aplicacao updates Servidor (its time clock's server folder) and reads the same key pair as MenataSystem.
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('Servidor', 'Aqui');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('MyNsabi', '<RSAKeyValue><Modulus>ooW2tWA/dShJRmhj9nFYHnpJ+kQisdPTeCrmdn5FcPTakYVIcwhui1T7DgOHbtCEH7FBZXBVmqr6sC9txpOYJY63oaoLJVC7PFpy0vdSXZrQ2wMWc3U4bVEFX605k8AU7SZ7/QlIfSWHa+EvRnoMk1qWLqpbTrGE+pi6aXZLrSc=</Modulus><Exponent>AQAB</Exponent><P>1NkNBo7s/lzFWx1YY3ns4GJrl5gD/GCVsp2PrYcr/65I/0JCIAKp6k/bevwzoxlOHosKQ1BfhidG0DO0ybzMdQ==</P><Q>w3i7rhEnjCVLR0la55pcmcRT0npe/P9WvfwQIiCU9vof1VjxeJ/24ccVXDadzxVMkU8pRyWgxHbgebhvIttPqw==</Q><DP>OIzCTS/D/4CeXqrZRPSr3qHHfCtDQ9ZVb3M1LSFwqyme81KjRuXuRvaYlYBUJ80dWDgQrfm4p2fgBIj4S3EB0Q==</DP><DQ>EVBnZ2KzmxFOmrDfsXYVz7T5K8KVGVnQqCFkmHFEYKAFI9OuB947cwI8XR+lWMttLc3SPTATDnPtLDru9Spx4w==</DQ><InverseQ>eIyo+XNEMwdb50JxDF22fBcYcvcRi8/ERUnUJFJ5FhckvbO4GQ/xDqPIgPHb1r9QubSpG0AplTBKGUfg7f+tbw==</InverseQ><D>dGHSlBIHf0tJJc1NgEZsdu7VmQ0/1x48ujnmbYZBDgGZn0nVtuKb3tUNL1zhmD5jzxotHYoTEz5LZO2h6+j3sxEYoAQnFo0Mlb0nmWrLzbgSeM7btT4qrSeIoY32hf7N4feMRFSRwbiers1Y5ymqEA+bq9qMZ9eShlFRr0RLvZk=</D></RSAKeyValue>');
INSERT INTO VariaveisDeSistema (Nome, Valor) VALUES ('MyNsabiYeto', '<RSAKeyValue><Modulus>ooW2tWA/dShJRmhj9nFYHnpJ+kQisdPTeCrmdn5FcPTakYVIcwhui1T7DgOHbtCEH7FBZXBVmqr6sC9txpOYJY63oaoLJVC7PFpy0vdSXZrQ2wMWc3U4bVEFX605k8AU7SZ7/QlIfSWHa+EvRnoMk1qWLqpbTrGE+pi6aXZLrSc=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>');
