-- jalnevan.accdb: all business data, under <Servidor>/Dados/Bancos/ (006's ApppConfig).
-- The build turns this file into the SQLite file with `sqlite3 FILE < this file` (Databases.targets).
-- Tables and columns are those the code's SQL names on this connection; dates are DATETIME
-- ('yyyy-MM-dd HH:mm:ss' text), yes/no columns BOOLEAN (0/1), text compared without case; yes/no and
-- number columns default to 0 (False) as Access's do, so a row the code adds without them reads back.

CREATE TABLE AtributosADD (
  CodigoAributo TEXT COLLATE NOCASE,
  JaExiste BOOLEAN DEFAULT 0,
  LetraTipoDados TEXT COLLATE NOCASE,
  NomeAtributo TEXT COLLATE NOCASE,
  NomeTabela TEXT COLLATE NOCASE,
  TipoDeDados TEXT COLLATE NOCASE,
  TipoDeDadosDetalhe TEXT COLLATE NOCASE,
  ValorPadrao DOUBLE DEFAULT 0,
  VersaoDoAplicativo TEXT COLLATE NOCASE
);
CREATE TABLE Empresa (
  CodigoEmpresa INTEGER DEFAULT 0,
  Designacao TEXT COLLATE NOCASE,
  Tipo TEXT COLLATE NOCASE,
  Tamanho TEXT COLLATE NOCASE,
  CapitalSocial TEXT COLLATE NOCASE,
  NumeroContribuinte TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  UsarUsuarioAdmin BOOLEAN DEFAULT 0,
  SenhaDoAdmin TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE
);
CREATE TABLE Hospedaria_Hospedes (
  BI TEXT COLLATE NOCASE,
  CodigoCategoriaHospede TEXT COLLATE NOCASE,
  CodigoHospede TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  DataEntrada DATETIME,
  DataSaida DATETIME,
  HoraEntrada INTEGER DEFAULT 0,
  HoraSaida INTEGER DEFAULT 0,
  MinutoEntrada INTEGER DEFAULT 0,
  MinutoSaida INTEGER DEFAULT 0,
  Nome TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE
);
CREATE TABLE PGC_Imobilizados (
  CodigoEmpresa INTEGER DEFAULT 0,
  CodigoImobilizado TEXT COLLATE NOCASE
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
CREATE TABLE tb00AnoEconomico (
  AnoEconomico INTEGER DEFAULT 0,
  Designacao TEXT COLLATE NOCASE,
  Padrao BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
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
-- The standard categories the program posts under by itself, which no screen can make (new ones get CatUsNN
-- codes) and without which the treasury's list (Gastos.LISTAR_TODOS_GASTOS1) hides those postings: a shift's
-- sales, services and payments (frmMenuVendaAgrupada: 'Venda', 'PS', 'Pag') and paid payment orders
-- (FrmOrdemDeSaquePagamento: 'ODS').
INSERT INTO tb00CategoriasGastos (CodigoCategoriaGasto, Designacao, Comentario, Natureza, EhPadrao, Apelido) VALUES
  ('Venda', 'Vendas', '', 'Receita', 1, 'Vendas'),
  ('PS', 'Prestação de serviços', '', 'Receita', 1, 'Serviços'),
  ('Pag', 'Pagamentos recebidos', '', 'Receita', 1, 'Pagamentos'),
  ('ODS', 'Ordens de saque', '', 'Despesa', 1, 'Ordens de saque');
CREATE TABLE Tb00Cidades (
  CodigoCidade TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
-- First-run rows: the capital city of each province (Cidade.LISTAR_TODOS_NOMES_DESTA_PROVINCIA_POR_NOME_PROVINCIA).
INSERT INTO Tb00Cidades (CodigoCidade, CodigoProvincia, Designacao) VALUES
  ('BGO01', 'BGO', 'Caxito'),
  ('BGU01', 'BGU', 'Benguela'),
  ('BIE01', 'BIE', 'Cuíto'),
  ('CAB01', 'CAB', 'Cabinda'),
  ('CCU01', 'CCU', 'Menongue'),
  ('CNO01', 'CNO', 'Ndalatando'),
  ('CUS01', 'CUS', 'Sumbe'),
  ('CNN01', 'CNN', 'Ondjiva'),
  ('HUA01', 'HUA', 'Huambo'),
  ('HUI01', 'HUI', 'Lubango'),
  ('LUA01', 'LUA', 'Luanda'),
  ('LNO01', 'LNO', 'Dundo'),
  ('LSU01', 'LSU', 'Saurimo'),
  ('MAL01', 'MAL', 'Malanje'),
  ('MOX01', 'MOX', 'Luena'),
  ('NAM01', 'NAM', 'Moçâmedes'),
  ('UIG01', 'UIG', 'Uíge'),
  ('ZAI01', 'ZAI', 'Mbanza Kongo');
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
CREATE TABLE Tb00Cores (
  Codigo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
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
CREATE TABLE tb00EstaticaProdutosAmostra (
  Numeracao INTEGER DEFAULT 0,
  CodigoProduto TEXT COLLATE NOCASE,
  NomeProduto TEXT COLLATE NOCASE,
  DescricaoProduto TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb00EstaticaValores (
  Numeracao INTEGER DEFAULT 0,
  CodigoValor TEXT COLLATE NOCASE,
  NomeValor TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb00MacRegistos (
  MacAddress TEXT COLLATE NOCASE,
  MacFormatadoAddress TEXT COLLATE NOCASE,
  MatherBoard TEXT COLLATE NOCASE,
  HdID TEXT COLLATE NOCASE,
  BiosId TEXT COLLATE NOCASE,
  PcNameId TEXT COLLATE NOCASE,
  DataRegisto TEXT COLLATE NOCASE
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
-- First-run rows: the municipality of each province's capital (Municipio: by CodigoProvincia).
INSERT INTO Tb00Municipios (CodigoMunicipio, CodigoProvincia, Designacao, EhCapital, Excluido, Numeracao) VALUES
  ('BGO01', 'BGO', 'Caxito', 1, 0, '1'),
  ('BGU01', 'BGU', 'Benguela', 1, 0, '2'),
  ('BIE01', 'BIE', 'Cuíto', 1, 0, '3'),
  ('CAB01', 'CAB', 'Cabinda', 1, 0, '4'),
  ('CCU01', 'CCU', 'Menongue', 1, 0, '5'),
  ('CNO01', 'CNO', 'Ndalatando', 1, 0, '6'),
  ('CUS01', 'CUS', 'Sumbe', 1, 0, '7'),
  ('CNN01', 'CNN', 'Ondjiva', 1, 0, '8'),
  ('HUA01', 'HUA', 'Huambo', 1, 0, '9'),
  ('HUI01', 'HUI', 'Lubango', 1, 0, '10'),
  ('LUA01', 'LUA', 'Luanda', 1, 0, '11'),
  ('LNO01', 'LNO', 'Dundo', 1, 0, '12'),
  ('LSU01', 'LSU', 'Saurimo', 1, 0, '13'),
  ('MAL01', 'MAL', 'Malanje', 1, 0, '14'),
  ('MOX01', 'MOX', 'Luena', 1, 0, '15'),
  ('NAM01', 'NAM', 'Moçâmedes', 1, 0, '16'),
  ('UIG01', 'UIG', 'Uíge', 1, 0, '17'),
  ('ZAI01', 'ZAI', 'Mbanza Kongo', 1, 0, '18');
CREATE TABLE Tb00Paises (
  CodigoPais TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Activo BOOLEAN DEFAULT 1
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
-- First-run rows: Angola's 18 provinces (ISO 3166-2:AO codes), the lists of the company, client and supplier
-- forms (Provincia.LISTAR_TODOS_NOMES_DE_PROVINCIAS_DESTE_PAIS_POR_NOME_PAIS, through Tb00Paises 'AO'); Luanda the capital.
INSERT INTO Tb00Provincias (CodigoPais, CodigoProvincia, Designacao, EhCapital) VALUES
  ('AO', 'BGO', 'Bengo', 0),
  ('AO', 'BGU', 'Benguela', 0),
  ('AO', 'BIE', 'Bié', 0),
  ('AO', 'CAB', 'Cabinda', 0),
  ('AO', 'CCU', 'Cuando Cubango', 0),
  ('AO', 'CNO', 'Cuanza Norte', 0),
  ('AO', 'CUS', 'Cuanza Sul', 0),
  ('AO', 'CNN', 'Cunene', 0),
  ('AO', 'HUA', 'Huambo', 0),
  ('AO', 'HUI', 'Huíla', 0),
  ('AO', 'LUA', 'Luanda', 1),
  ('AO', 'LNO', 'Lunda Norte', 0),
  ('AO', 'LSU', 'Lunda Sul', 0),
  ('AO', 'MAL', 'Malanje', 0),
  ('AO', 'MOX', 'Moxico', 0),
  ('AO', 'NAM', 'Namibe', 0),
  ('AO', 'UIG', 'Uíge', 0),
  ('AO', 'ZAI', 'Zaire', 0);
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
-- First-run rows: the category of the hotel's general service.
INSERT INTO tb011CategoriaServicos (Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido) VALUES (1, 'HT', 'Hotelaria', '', 0);
CREATE TABLE tb011DetalheMateriaisUsados (
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  DescontoUnitario DOUBLE DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0
);
CREATE TABLE tb011DetalheMateriaisUsadosProf (
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  DescontoUnitario DOUBLE DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  NomeDoServico TEXT COLLATE NOCASE,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0
);
CREATE TABLE tb011DetalheServicosRealizados (
  Numeracao INTEGER DEFAULT 0,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DesignacaoDoServico TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE DEFAULT 0,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TempoDeGarantia INTEGER DEFAULT 0,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN DEFAULT 0,
  UsadoNaNc BOOLEAN DEFAULT 0,
  TaxaDoDesconto DOUBLE DEFAULT 0,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  Caracteristica1 TEXT COLLATE NOCASE,
  CaracteristicasXML1 TEXT COLLATE NOCASE,
  DetalhesDetalhadosXML TEXT COLLATE NOCASE,
  TaxaRetencao DOUBLE DEFAULT 0,
  ValorUnitarioRetencao DOUBLE DEFAULT 0,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  CodigoPecaMecanica TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  DescontoUnitario DOUBLE DEFAULT 0
);
CREATE TABLE tb011DetalheServicosRealizadosProf (
  Numeracao INTEGER DEFAULT 0,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DesignacaoDoServico TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE DEFAULT 0,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TempoDeGarantia INTEGER DEFAULT 0,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN DEFAULT 0,
  UsadoNaNc BOOLEAN DEFAULT 0,
  TaxaDoDesconto DOUBLE DEFAULT 0,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  Caracteristica1 TEXT COLLATE NOCASE,
  CaracteristicasXML1 TEXT COLLATE NOCASE,
  DetalhesDetalhadosXML TEXT COLLATE NOCASE,
  TaxaRetencao DOUBLE DEFAULT 0,
  ValorUnitarioRetencao DOUBLE DEFAULT 0,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  CodigoPecaMecanica TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  DescontoUnitario DOUBLE DEFAULT 0
);
CREATE TABLE tb011MateriaisPS (
  Numeracao INTEGER DEFAULT 0,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CadigoCategoriaMaterialPS TEXT COLLATE NOCASE,
  EhNosso BOOLEAN DEFAULT 0,
  PrecoDeVenda DOUBLE DEFAULT 0,
  EstoqueActual INTEGER DEFAULT 0
);
CREATE TABLE tb011RetencoesNaFonte (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaIpu TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TaxaIPU DOUBLE DEFAULT 0,
  Activo BOOLEAN DEFAULT 0,
  Padrao BOOLEAN DEFAULT 0,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE
);
-- First-run rows: Angola's withholding taxes the services take (RetencaoNaFonte; codes "IPU0" + number, as
-- ADICIONAR makes them; AGT withholding types II, IP, IAC): Imposto Industrial on services 6.5 % (the default),
-- Imposto Predial on rents 15 %, Imposto sobre a Aplicação de Capitais 10 %.
INSERT INTO tb011RetencoesNaFonte (Numeracao, CodigoCategoriaIpu, Designacao, TaxaIPU, Activo, Padrao, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT) VALUES
  (1, 'IPU01', 'Imposto Industrial (prestação de serviços)', 6.5, 1, 1, 'II', 'Imposto Industrial'),
  (2, 'IPU02', 'Imposto Predial (rendas)', 15, 1, 0, 'IP', 'Imposto Predial'),
  (3, 'IPU03', 'Imposto sobre a Aplicação de Capitais', 10, 1, 0, 'IAC', 'Imposto sobre a Aplicação de Capitais');
CREATE TABLE tb011Servicos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  QuantidadeGrossista DOUBLE DEFAULT 0,
  PrecoDeVenda TEXT COLLATE NOCASE,
  ValeIVA BOOLEAN DEFAULT 0,
  ValePrecoFixo BOOLEAN DEFAULT 0,
  PrecoFixoDeCompra TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  EmPromocao BOOLEAN DEFAULT 0,
  DescontoDePromocao TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  CodigoDoImpostoAGT TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  TaxaDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImpostoAGT TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DesignacaoDoMotivo TEXT COLLATE NOCASE,
  TempoDeGarantia INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  CodigoBasePartida TEXT COLLATE NOCASE,
  CodigoBaseChegada TEXT COLLATE NOCASE,
  CodigoTipoRetencao TEXT COLLATE NOCASE,
  PossuiRetencaoNaFonte TEXT COLLATE NOCASE,
  TaxaRetencaoNaFonte DOUBLE DEFAULT 0,
  NomeRetencaoNaFonte TEXT COLLATE NOCASE,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE
);
-- First-run rows: the hotel's general service 'HT', the code the room-price services are saved under
-- (f17MenuServicoDoQuarto) and the room sales read for their tax: IVA 14 %, price set by each room service.
INSERT INTO tb011Servicos (Numeracao, CodigoCategoriaServico, CodigoServico, CodigoDeBarras, Designacao, QuantidadeGrossista, PrecoDeVenda, ValeIVA, ValePrecoFixo, PrecoFixoDeCompra, DataRegisto, EmPromocao, DescontoDePromocao, CodigoDoImposto, CodigoDoImpostoAGT, NomeDoImposto, TaxaDoImposto, CodigoCategoriaImpostoAGT, CodigoMotivo, DesignacaoDoMotivo, TempoDeGarantia, Excluido, Comentario, CodigoBasePartida, CodigoBaseChegada, CodigoTipoRetencao, PossuiRetencaoNaFonte, TaxaRetencaoNaFonte, NomeRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT, CodigoProjecto)
  VALUES (1, 'HT', 'HT', '', 'Alojamento', 1, '0', 1, 0, '0', strftime('%Y-%m-%d 00:00:00', 'now'), 0, '0', 'IMP01', 'NOR', 'IVA 14%', '14', 'IVA', 'IVA', 'Sem isenção', 0, 0, '', '', '', '', 'False', 0, '', '', '', '');
CREATE TABLE tb011VendasServicos (
  Numeracao INTEGER DEFAULT 0,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  NumeroDePrestacoes INTEGER DEFAULT 0,
  Confirmada BOOLEAN DEFAULT 0,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  MaoDeObra DOUBLE DEFAULT 0,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  ComentarioZona1 TEXT COLLATE NOCASE,
  ComentarioZona2 TEXT COLLATE NOCASE,
  ComentarioZona3 TEXT COLLATE NOCASE,
  ComentarioZona4 TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE DEFAULT 0,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE DEFAULT 0,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneDoCliente TEXT COLLATE NOCASE,
  CodigoDoDocumentoNoSaft TEXT COLLATE NOCASE,
  NomeCompletoDoUtilizador TEXT COLLATE NOCASE,
  MotivoDaIsencao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  DataDaEntrega DATETIME,
  EnderecoDeCargaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  MoradaDoCliente TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoMoeda TEXT COLLATE NOCASE DEFAULT 'AOA',
  TaxaDeCambio DOUBLE DEFAULT 0,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  CaeNata TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoTipoProjecto TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE,
  CodigoDaPreFactura TEXT COLLATE NOCASE,
  CodigoDaPreFacturaAGT TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN DEFAULT 0,
  ValorRetencaoNaFonte DOUBLE DEFAULT 0,
  Anulada BOOLEAN DEFAULT 0,
  CodigoDaFacturaProFormaMae TEXT COLLATE NOCASE,
  CodigoDaFacturaProFormaMaeAGT TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  ComentarioZona TEXT COLLATE NOCASE,
  Desconto DOUBLE DEFAULT 0,
  Efectivado TEXT COLLATE NOCASE,
  ValorTributaval DOUBLE DEFAULT 0
);
CREATE TABLE tb011VendasServicosProf (
  Numeracao INTEGER DEFAULT 0,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  NumeroDePrestacoes INTEGER DEFAULT 0,
  Confirmada BOOLEAN DEFAULT 0,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  MaoDeObra DOUBLE DEFAULT 0,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  ComentarioZona1 TEXT COLLATE NOCASE,
  ComentarioZona2 TEXT COLLATE NOCASE,
  ComentarioZona3 TEXT COLLATE NOCASE,
  ComentarioZona4 TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE DEFAULT 0,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE DEFAULT 0,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneDoCliente TEXT COLLATE NOCASE,
  CodigoDoDocumentoNoSaft TEXT COLLATE NOCASE,
  NomeCompletoDoUtilizador TEXT COLLATE NOCASE,
  MotivoDaIsencao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  DataDaEntrega DATETIME,
  EnderecoDeCargaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  MoradaDoCliente TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoMoeda TEXT COLLATE NOCASE DEFAULT 'AOA',
  TaxaDeCambio DOUBLE DEFAULT 0,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  CaeNata TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoTipoProjecto TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE,
  CodigoDaPreFactura TEXT COLLATE NOCASE,
  CodigoDaPreFacturaAGT TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN DEFAULT 0,
  ValorRetencaoNaFonte DOUBLE DEFAULT 0,
  Anulada BOOLEAN DEFAULT 0,
  CodigoDaFacturaProFormaMae TEXT COLLATE NOCASE,
  CodigoDaFacturaProFormaMaeAGT TEXT COLLATE NOCASE,
  ComentarioZona TEXT COLLATE NOCASE,
  ValorTributaval DOUBLE DEFAULT 0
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
CREATE TABLE tb01RelacionamentosCliente (
  Numeracao INTEGER DEFAULT 0,
  CodigoRelacionamento TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  TipoDeContacto TEXT COLLATE NOCASE,
  CanalDeContacto TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataContacto DATETIME,
  DescricaoDaConversa TEXT COLLATE NOCASE,
  NomeDeUsuario TEXT COLLATE NOCASE
);
CREATE TABLE tb02AreasDeFormacao (
  Codigo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb02AssinaturaFuncionarios (
  Numeracao INTEGER DEFAULT 0,
  CodigoPaginaLivro TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  Assinatura TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  HoraEntrada INTEGER DEFAULT 0,
  MinutoEntrada INTEGER DEFAULT 0,
  HoraSaida INTEGER DEFAULT 0,
  MinutoSaida INTEGER DEFAULT 0,
  UsernameDoAssinante TEXT COLLATE NOCASE,
  AssinouNaEntrada BOOLEAN DEFAULT 0,
  AssinouNaSaida BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DescricaoDaFalta TEXT COLLATE NOCASE,
  JustificacaoSolicitada BOOLEAN DEFAULT 0,
  JustificacaoSolicitadaDescricao TEXT COLLATE NOCASE,
  JustificacaoSolicitadaData DATETIME,
  JustificacaoAtendidaAvalDoDa BOOLEAN DEFAULT 0,
  JustificacaoAtendidaAvalDoDaDescricao TEXT COLLATE NOCASE,
  JustificacaoAtendidaAvalDoDaData DATETIME,
  JustificacaoAtendidaAvalDoDg BOOLEAN DEFAULT 0,
  JustificacaoAtendidaAvalDoDgDescricao TEXT COLLATE NOCASE,
  JustificacaoAtendidaAvalDoDgData DATETIME,
  NumeroDoDespachoDejustificacaoDg TEXT COLLATE NOCASE,
  DataHoraEntrada DATETIME,
  DataHoraSaida DATETIME,
  MinutosTrabalhados DOUBLE DEFAULT 0,
  MinutosDisperdicados DOUBLE DEFAULT 0,
  MinutosDeTrabalhoPadrao DOUBLE DEFAULT 0,
  MinutosHorasExtra INTEGER DEFAULT 0,
  HoraEntradaPadrao DOUBLE DEFAULT 0,
  MinutoEntradapadrao DOUBLE DEFAULT 0,
  HoraSaidaPadrao DOUBLE DEFAULT 0,
  MinutoSaidaPadrao DOUBLE DEFAULT 0,
  Minutospermanencia INTEGER DEFAULT 0,
  MinutosDePreTarazo INTEGER DEFAULT 0,
  MinutosDePosAtrazo INTEGER DEFAULT 0,
  MinutosDeAtrazoTotal INTEGER DEFAULT 0,
  MinutosIntervaloTotal INTEGER DEFAULT 0,
  MinutosintervaloDescontavel INTEGER DEFAULT 0,
  MinutosIntervaloNaoDescontavel INTEGER DEFAULT 0,
  MinutosExtraAutomatico INTEGER DEFAULT 0,
  MinutosExtramanual INTEGER DEFAULT 0,
  ComentarioJustificacao TEXT COLLATE NOCASE DEFAULT '',
  FaltaJustificada BOOLEAN DEFAULT 0
);
CREATE TABLE tb02Candidatos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCandidato TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  NomePai TEXT COLLATE NOCASE,
  NomeMae TEXT COLLATE NOCASE,
  Genero TEXT COLLATE NOCASE,
  EstadoCivil TEXT COLLATE NOCASE,
  DataNascimento DATETIME,
  Bi TEXT COLLATE NOCASE,
  DataBi DATETIME,
  LocalBi TEXT COLLATE NOCASE,
  Naturalidade TEXT COLLATE NOCASE,
  Municipio TEXT COLLATE NOCASE,
  Provincia TEXT COLLATE NOCASE,
  AreaFormacao TEXT COLLATE NOCASE,
  NivelAcademico TEXT COLLATE NOCASE,
  OutraOcupacao TEXT COLLATE NOCASE,
  DataInscricao DATETIME,
  Username TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  CodigoCategoriaFuncionario TEXT COLLATE NOCASE,
  Morada TEXT COLLATE NOCASE,
  Telefone TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Escalao INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb02CategoriaDeslocacoes (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaDeslocacao TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Valor DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb02CategoriaFuncionario (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaFuncionario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TempoMinimoExperiencia INTEGER DEFAULT 0,
  SalarioHoraEscalao1 DOUBLE DEFAULT 0,
  SalarioHoraEscalao2 DOUBLE DEFAULT 0,
  SalarioHoraEscalao3 DOUBLE DEFAULT 0,
  SalarioHoraEscalao4 DOUBLE DEFAULT 0,
  HorasDeTrabalhoDia INTEGER DEFAULT 0,
  DiasDeTrabalhoPorMes INTEGER DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  TaxaDaHoraExtra DOUBLE DEFAULT 0,
  IdadeMinima TEXT COLLATE NOCASE,
  IdadeMaxima TEXT COLLATE NOCASE,
  HoraEntradaPadrao INTEGER DEFAULT 0,
  MinutoEntrdaPadrao INTEGER DEFAULT 0,
  HoraSaidaPadrao INTEGER DEFAULT 0,
  MinutoSaidaPadrao INTEGER DEFAULT 0,
  MinutosDeTrabalhoPadrao INTEGER DEFAULT 0,
  CodigoEmpresa INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  SalarioHoraEscalao DOUBLE DEFAULT 0
);
CREATE TABLE tb02CategoriasDeIntervalo (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaIntervalo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TempoMinimo INTEGER DEFAULT 0,
  TempoMaximo INTEGER DEFAULT 0,
  EhDescontavel BOOLEAN DEFAULT 0,
  Excluido INTEGER DEFAULT 0,
  EhPadrao INTEGER DEFAULT 0
);
CREATE TABLE tb02CategoriasDeSubssidio (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaSubssidio TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Impostavel TEXT COLLATE NOCASE,
  ValorMinimo DOUBLE DEFAULT 0,
  UnidadeDeTempo TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb02Departamentos (
  Numeracao INTEGER DEFAULT 0,
  CodigoDepartamento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  ArtigoParaCabecalho TEXT COLLATE NOCASE,
  NomeDepartamentoParaCabecalho TEXT COLLATE NOCASE,
  LocalDoClienteParaCabecalho TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Tempo TEXT COLLATE NOCASE
);
CREATE TABLE tb02Deslocacoes (
  Numeracao INTEGER DEFAULT 0,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoDeslocacao TEXT COLLATE NOCASE,
  DataTrabalho DATETIME,
  DataRegisto DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Quantidade INTEGER DEFAULT 0,
  CodigoCategoriaDeslocacao TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02DocumentosRhEmitidos (
  Numeracao INTEGER DEFAULT 0,
  CodigoDocumentoRH TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoTipoDocumentoRH TEXT COLLATE NOCASE,
  Efeito TEXT COLLATE NOCASE,
  NumeroOrdem INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  CodigoFuncaoFuncionario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  SubssidioMensalDaFuncao DOUBLE DEFAULT 0
);
CREATE TABLE tb02Ferias (
  Numeracao INTEGER DEFAULT 0,
  CodigoFeria TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  DataInicio DATETIME,
  DataFim DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Suspensa BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02Funcionarios (
  Numeracao INTEGER DEFAULT 0,
  CodigoFuncionario TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  NomePai TEXT COLLATE NOCASE,
  NomeMae TEXT COLLATE NOCASE,
  Genero TEXT COLLATE NOCASE,
  EstadoCivil TEXT COLLATE NOCASE,
  DataNascimento DATETIME,
  Bi TEXT COLLATE NOCASE,
  DataBi DATETIME,
  LocalBi TEXT COLLATE NOCASE,
  Naturalidade TEXT COLLATE NOCASE,
  Municipio TEXT COLLATE NOCASE,
  Provincia TEXT COLLATE NOCASE,
  AreaFormacao TEXT COLLATE NOCASE,
  NivelAcademico TEXT COLLATE NOCASE,
  OutraOcupacao TEXT COLLATE NOCASE,
  DataIngresso DATETIME,
  Username TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  CodigoCategoriaFuncionario TEXT COLLATE NOCASE,
  CodigoFuncaoFuncionario TEXT COLLATE NOCASE,
  Escalao INTEGER DEFAULT 0,
  Morada TEXT COLLATE NOCASE,
  Telefone TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  EstadoSalarial TEXT COLLATE NOCASE,
  Nacionalidade TEXT COLLATE NOCASE,
  CodigoDoBanco TEXT COLLATE NOCASE,
  NumeroDeConta TEXT COLLATE NOCASE,
  Ibam TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoDeAssinatura TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoFuncionarioMesmo TEXT COLLATE NOCASE,
  CodigoEmpresa TEXT COLLATE NOCASE,
  Fotografia BLOB
);
CREATE TABLE tb02FuncoesParaFuncionario (
  Numeracao INTEGER DEFAULT 0,
  CodigoFuncaoFuncionario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TempoMinimoDeTrabalho INTEGER DEFAULT 0,
  IdadeMinima INTEGER DEFAULT 0,
  IdadeMaxima INTEGER DEFAULT 0,
  SubssidioMensalDaFuncao DOUBLE DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb02HorasExtras (
  Numeracao INTEGER DEFAULT 0,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoHoraExtra TEXT COLLATE NOCASE,
  DataTrabalho DATETIME,
  DataRegisto DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Quantidade INTEGER DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02IntervalosDoFuncionario (
  AbriuIntervalo BOOLEAN DEFAULT 0,
  CodigoCategoriaIntervalo TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoIntervaloDoFuncionario TEXT COLLATE NOCASE,
  CodigoPaginaLivro TEXT COLLATE NOCASE,
  DataHoraFim DATETIME,
  DataHoraInicio DATETIME,
  DataRegisto DATETIME,
  DescricaoFinal TEXT COLLATE NOCASE,
  DescricaoInicial TEXT COLLATE NOCASE,
  EhDescontavel BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  FechouIntervalo BOOLEAN DEFAULT 0,
  Numeracao INTEGER DEFAULT 0,
  TempoDecorrido INTEGER DEFAULT 0,
  TempoMaximo INTEGER DEFAULT 0,
  TempoMinimo INTEGER DEFAULT 0
);
CREATE TABLE tb02MembrosDaFolhaSalarial (
  Numeracao INTEGER DEFAULT 0,
  CodigoProcSalarial TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  SalarioHora DOUBLE DEFAULT 0,
  SalarioDia DOUBLE DEFAULT 0,
  SalarioBase DOUBLE DEFAULT 0,
  TotalFaltas DOUBLE DEFAULT 0,
  TotalFaltasJustificadas DOUBLE DEFAULT 0,
  TotalFaltasInjustificadas DOUBLE DEFAULT 0,
  HorasTrabalhadas INTEGER DEFAULT 0,
  TaxaHoraExtra DOUBLE DEFAULT 0,
  TotalHorasExtras DOUBLE DEFAULT 0,
  OutrosDescontos TEXT COLLATE NOCASE,
  SubssidioDaFuncao TEXT COLLATE NOCASE,
  OutrosAumentos TEXT COLLATE NOCASE,
  SalarioLiquido DOUBLE DEFAULT 0,
  ValorIRT DOUBLE DEFAULT 0,
  ValorInssFuncionario DOUBLE DEFAULT 0,
  ValorInssEmpresa DOUBLE DEFAULT 0,
  NomeFuncionario TEXT COLLATE NOCASE,
  NomeFuncao TEXT COLLATE NOCASE,
  NomeCategoria TEXT COLLATE NOCASE,
  CodigoBanco TEXT COLLATE NOCASE,
  ApelidoBanco TEXT COLLATE NOCASE,
  NomeBanco TEXT COLLATE NOCASE,
  NumeroDeConta TEXT COLLATE NOCASE,
  Ibam TEXT COLLATE NOCASE,
  DescontoPorFaltas DOUBLE DEFAULT 0,
  DiasPorMes DOUBLE DEFAULT 0,
  SubssidioDescontavel TEXT COLLATE NOCASE,
  SubssidiosNaoDescontavel TEXT COLLATE NOCASE,
  MateriaColectavel TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Genero TEXT COLLATE NOCASE,
  MinutosTrabalhados DOUBLE DEFAULT 0,
  MinutosDisperdicados DOUBLE DEFAULT 0,
  MinutosDeTrabalhoPadrao DOUBLE DEFAULT 0,
  SalarioBasePadrao DOUBLE DEFAULT 0,
  SalarioAntecipado DOUBLE DEFAULT 0,
  SubssidioExtraordinario DOUBLE DEFAULT 0
);
CREATE TABLE tb02PaginaLivroDePontos (
  Numeracao INTEGER DEFAULT 0,
  CodigoPaginaLivro TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02ProcessamentoDeSalarios (
  Numeracao INTEGER DEFAULT 0,
  CodigoProcessamentoSalarialBruto TEXT COLLATE NOCASE,
  AnoEconomico INTEGER DEFAULT 0,
  Mes INTEGER DEFAULT 0,
  DataProcessamento DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  SalarioLiquido DOUBLE DEFAULT 0,
  INSS11 DOUBLE DEFAULT 0,
  IRT DOUBLE DEFAULT 0,
  FoiAnulado BOOLEAN DEFAULT 0
);
CREATE TABLE tb02ProcessamentoSalarial (
  Numeracao INTEGER DEFAULT 0,
  CodigoProcSalarial TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  CodigoMes INTEGER DEFAULT 0,
  Historico TEXT COLLATE NOCASE,
  ValorTotalProcessado DOUBLE DEFAULT 0,
  TotalFuncionarios DOUBLE DEFAULT 0,
  Confirmado BOOLEAN DEFAULT 0,
  JaFoiPago BOOLEAN DEFAULT 0,
  Estado TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Descricao TEXT COLLATE NOCASE,
  LancadoNaTesouraria BOOLEAN DEFAULT 0,
  LancadoNaContabilidade BOOLEAN DEFAULT 0,
  TotalCusto DOUBLE DEFAULT 0,
  TotalINSS DOUBLE DEFAULT 0,
  TotalIRT DOUBLE DEFAULT 0,
  TotalSalarioBase DOUBLE DEFAULT 0,
  TotalSalarioLiquido DOUBLE DEFAULT 0
);
CREATE TABLE tb02ProcessamentoSalarialBruto (
  AnoEconomico INTEGER DEFAULT 0,
  CodigoProcessamentoSalarialBruto TEXT COLLATE NOCASE,
  Mes INTEGER DEFAULT 0
);
CREATE TABLE tb02ProcessamentoSalarialPessoal (
  Numeracao INTEGER DEFAULT 0,
  CodigoProcessamentoSalarialBruto TEXT COLLATE NOCASE,
  CodigoProcessamentoSalarialPessoal TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  DataProcessamento DATETIME,
  Username TEXT COLLATE NOCASE
);
CREATE TABLE tb02Subssidios (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaSubssidio TEXT COLLATE NOCASE,
  CodigoSubssidio TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  Valor DOUBLE DEFAULT 0,
  Observacao TEXT COLLATE NOCASE
);
CREATE TABLE tb02TabelaDeIRT (
  CodigoImposto INTEGER DEFAULT 0,
  Minimo DOUBLE DEFAULT 0,
  Maximo DOUBLE DEFAULT 0,
  ParcelaFixa DOUBLE DEFAULT 0,
  Taxa DOUBLE DEFAULT 0,
  Excesso DOUBLE DEFAULT 0
);
-- First-run rows: Angola's IRT table for employees (group A, Lei 28/20): from Minimo to Maximo, the fixed part
-- plus Taxa % of what exceeds Excesso (IRT: ParcelaFixa + (matéria colectável - Excesso) * Taxa / 100).
INSERT INTO tb02TabelaDeIRT (CodigoImposto, Minimo, Maximo, ParcelaFixa, Taxa, Excesso) VALUES
  (1, 0, 100000, 0, 0, 0),
  (2, 100000.01, 150000, 0, 13, 100000),
  (3, 150000.01, 200000, 12500, 16, 150000),
  (4, 200000.01, 300000, 31250, 18, 200000),
  (5, 300000.01, 500000, 49250, 19, 300000),
  (6, 500000.01, 1000000, 87250, 20, 500000),
  (7, 1000000.01, 1500000, 187249, 21, 1000000),
  (8, 1500000.01, 2000000, 292249, 22, 1500000),
  (9, 2000000.01, 2500000, 402249, 23, 2000000),
  (10, 2500000.01, 5000000, 517249, 24, 2500000),
  (11, 5000000.01, 10000000, 1117249, 24.5, 5000000),
  (12, 10000000.01, 999999999999, 2342248, 25, 10000000);
CREATE TABLE tb03CategoriaProdutos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  CodigoSuperCategoriaProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb03ContraVendasMercadoria (
  Numeracao INTEGER DEFAULT 0,
  CodigoContraVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE DEFAULT 0,
  ValorTributaval DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  NumeroDePrestacoes INTEGER DEFAULT 0,
  Confirmada BOOLEAN DEFAULT 0,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE DEFAULT 0,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE DEFAULT 0,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneDoCliente TEXT COLLATE NOCASE,
  CodigoDoDocumentoNoSaft TEXT COLLATE NOCASE,
  NomeCompletoDoUtilizador TEXT COLLATE NOCASE,
  MotivoDaIsencao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  DataDaEntrega DATETIME,
  EnderecoDeCargaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  MoradaDoCliente TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoMoeda TEXT COLLATE NOCASE DEFAULT 'AOA',
  TaxaDeCambio DOUBLE DEFAULT 0,
  AcordosXML TEXT COLLATE NOCASE,
  CodigoVendaOrigem TEXT COLLATE NOCASE,
  CodigoVendaOrigemAGT TEXT COLLATE NOCASE,
  MotivoDaEmissao TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  TipoDeNota TEXT COLLATE NOCASE,
  DataDocumentoOrigem DATETIME,
  VendaPadrao BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE
);
CREATE TABLE tb03DetalheContraVendaMercadorias (
  Numeracao INTEGER DEFAULT 0,
  CodigoItemContraVenda TEXT COLLATE NOCASE,
  CodigoContraVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE DEFAULT 0,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  CodigoVendaOrigem TEXT COLLATE NOCASE,
  TaxaDoDesconto DOUBLE DEFAULT 0
);
CREATE TABLE tb03DetalheEncomendas (
  Numeracao INTEGER DEFAULT 0,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE DEFAULT 0,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN DEFAULT 0,
  TaxaDoDesconto DOUBLE DEFAULT 0,
  CorDoArtigo TEXT COLLATE NOCASE,
  ObservacaoEstadoDoArtigo TEXT COLLATE NOCASE,
  ObservacaoPedidoDoCliente TEXT COLLATE NOCASE,
  DataHoraParaRecepcao DATETIME,
  CodigoEncomenda TEXT COLLATE NOCASE,
  CodigoItemEncomenda TEXT COLLATE NOCASE,
  QuantidadeEfectivada DOUBLE DEFAULT 0,
  UsadoNaNc BOOLEAN DEFAULT 0
);
CREATE TABLE tb03DetalheLoteadoDoItemDeEncomenda (
  CodigoItemEncomenda TEXT COLLATE NOCASE,
  CodigoLote TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE DEFAULT 0,
  Quantidade DOUBLE DEFAULT 0
);
CREATE TABLE tb03DetalheLoteadoDoItemDeVenda (
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoLote TEXT COLLATE NOCASE,
  Quantidade INTEGER DEFAULT 0,
  PrecoCompra DOUBLE DEFAULT 0,
  CodigoProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb03DetalheVendaMercadorias (
  Numeracao INTEGER DEFAULT 0,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade DOUBLE DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE DEFAULT 0,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN DEFAULT 0,
  TaxaDoDesconto DOUBLE DEFAULT 0,
  TaxaRetencao DOUBLE DEFAULT 0,
  ValorUnitarioRetencao DOUBLE DEFAULT 0,
  NomeRetencao TEXT COLLATE NOCASE,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE,
  CodigoTipoRetencao TEXT COLLATE NOCASE,
  CodigoEncomenda TEXT COLLATE NOCASE,
  QuantidadeEfectivada DOUBLE DEFAULT 0,
  UsadoNaNc BOOLEAN DEFAULT 0
);
CREATE TABLE tb03DetalheVendaMercadoriasProf (
  Numeracao INTEGER DEFAULT 0,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  TaxaDoImpostoDeConsumo DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE DEFAULT 0,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN DEFAULT 0,
  TaxaDoDesconto DOUBLE DEFAULT 0,
  UsadoNaNc BOOLEAN DEFAULT 0
);
CREATE TABLE tb03DetalheVendaMercadoriasProForma (
  CodigoVenda TEXT COLLATE NOCASE,
  NomeDoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  ImpostoDeConsumo INTEGER DEFAULT 0
);
CREATE TABLE tb03Encomendas (
  Numeracao INTEGER DEFAULT 0,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE DEFAULT 0,
  ValorTributaval DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  NumeroDePrestacoes INTEGER DEFAULT 0,
  Confirmada BOOLEAN DEFAULT 0,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE DEFAULT 0,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE DEFAULT 0,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneDoCliente TEXT COLLATE NOCASE,
  CodigoDoDocumentoNoSaft TEXT COLLATE NOCASE,
  NomeCompletoDoUtilizador TEXT COLLATE NOCASE,
  MotivoDaIsencao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  DataDaEntrega DATETIME,
  EnderecoDeCargaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  MoradaDoCliente TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  FoiEfectivada BOOLEAN DEFAULT 0,
  CodigoFacturaAGT TEXT COLLATE NOCASE,
  CodigoFacturaSige TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN DEFAULT 0,
  AdiantadoNaCaixa TEXT COLLATE NOCASE,
  AdiantadoNoBanco TEXT COLLATE NOCASE,
  AdiantadoNoCliente TEXT COLLATE NOCASE,
  Anulada BOOLEAN DEFAULT 0,
  CodigoDaVenda TEXT COLLATE NOCASE,
  CodigoMoeda TEXT COLLATE NOCASE DEFAULT 'AOA',
  ConcluidoNaCaixa TEXT COLLATE NOCASE,
  ConcluidoNoBanco TEXT COLLATE NOCASE,
  ConcluidoNoCliente TEXT COLLATE NOCASE,
  DataEntragaPrevista DATETIME,
  DataEntregaPrevista DATETIME,
  DataEntregaReal DATETIME,
  Desconto DOUBLE DEFAULT 0,
  FoiRectificada BOOLEAN DEFAULT 0,
  JaEhVenda BOOLEAN DEFAULT 0,
  ModalidadedePagamento TEXT COLLATE NOCASE,
  TaxaDeCambio DOUBLE DEFAULT 0,
  ValorEncomenda DOUBLE DEFAULT 0,
  ValorEntregueNoAdiantamento DOUBLE DEFAULT 0
);
CREATE TABLE tb03Inventarios (
  Numeracao INTEGER DEFAULT 0,
  CodigoInventario TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  CodigoMes INTEGER DEFAULT 0,
  Historico TEXT COLLATE NOCASE,
  TotalDeProdutos DOUBLE DEFAULT 0,
  TotalDeErros DOUBLE DEFAULT 0,
  Confirmado BOOLEAN DEFAULT 0,
  TaxaDeExecussao DOUBLE DEFAULT 0
);
CREATE TABLE tb03LoteHistorico (
  Numeracao INTEGER DEFAULT 0,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoOperacao TEXT COLLATE NOCASE,
  ExistenciaAnterior INTEGER DEFAULT 0,
  Descontado INTEGER DEFAULT 0,
  ExistenciaActual INTEGER DEFAULT 0,
  DataDesconto DATETIME,
  Username TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  EhBaixa BOOLEAN DEFAULT 0,
  DataeHora DATETIME,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb03LoteHistoricoSUPER (
  Numeracao INTEGER DEFAULT 0,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoOperacao TEXT COLLATE NOCASE,
  ExistenciaAnterior INTEGER DEFAULT 0,
  Descontado INTEGER DEFAULT 0,
  ExistenciaActual INTEGER DEFAULT 0,
  DataDesconto DATETIME,
  Username TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  EhBaixa BOOLEAN DEFAULT 0,
  DataeHora DATETIME,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb03LoteProdutos (
  Numeracao INTEGER DEFAULT 0,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoCompraUnitario DOUBLE DEFAULT 0,
  DataExpiracao DATETIME,
  Username TEXT COLLATE NOCASE,
  QuantidadeInicial INTEGER DEFAULT 0,
  Existencia INTEGER DEFAULT 0,
  Historico TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  LotePadrao TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NomeLote TEXT COLLATE NOCASE,
  DataCompra DATETIME,
  PrecoCompraTotal DOUBLE DEFAULT 0,
  CustoAdicionalTotal DOUBLE DEFAULT 0,
  CustoAdicionalUnitario DOUBLE DEFAULT 0,
  NumeroDaFactura TEXT COLLATE NOCASE,
  CustosGeraisTotal TEXT COLLATE NOCASE,
  CustosDeArmazemTotal DOUBLE DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DataRegistoStockDiario DATETIME,
  LetraDoLote TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE DEFAULT 0
);
CREATE TABLE tb03LoteProdutosSUPER (
  Numeracao INTEGER DEFAULT 0,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoCompraUnitario TEXT COLLATE NOCASE,
  DataExpiracao DATETIME,
  Username TEXT COLLATE NOCASE,
  QuantidadeInicial INTEGER DEFAULT 0,
  Existencia INTEGER DEFAULT 0,
  Historico TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  LotePadrao TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NomeLote TEXT COLLATE NOCASE,
  DataCompra DATETIME,
  PrecoCompraTotal DOUBLE DEFAULT 0,
  CustoAdicionalTotal DOUBLE DEFAULT 0,
  CustoAdicionalUnitario DOUBLE DEFAULT 0,
  NumeroDaFactura TEXT COLLATE NOCASE,
  CustosGeraisTotal TEXT COLLATE NOCASE,
  CustosDeArmazemTotal DOUBLE DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  LetraDoLote TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE DEFAULT 0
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
-- First-run rows: the standard product category, which the installer keeps (Instalacao0: EhPadrao) and the product
-- form requires (no screen of the build adds one; the categories screen lists them).
INSERT INTO tb03MicroCategoriaProdutos (Numeracao, CodigoMicroCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoCategoriaProduto, EhPadrao) VALUES (1, 'MCP01', 'Geral', '', 0, 0, '', 1);
CREATE TABLE tb03OutrosCustosDeUmLote (
  Numeracao INTEGER DEFAULT 0,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoCustoDoLote TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade INTEGER DEFAULT 0,
  Desconto DOUBLE DEFAULT 0,
  CodigoDeContas TEXT COLLATE NOCASE,
  NumeroDaFacturaDeCompra TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb03OutrosCustosDeUmLoteSUPER (
  Numeracao INTEGER DEFAULT 0,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoCustoDoLote TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE DEFAULT 0,
  Quantidade DOUBLE DEFAULT 0,
  Desconto DOUBLE DEFAULT 0,
  CodigoDeContas TEXT COLLATE NOCASE,
  NumeroDaFacturaDeCompra TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb03Produtos (
  Numeracao INTEGER DEFAULT 0,
  CodigoMicroCategoriaProduto TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoUnidadeProduto TEXT COLLATE NOCASE,
  QuantidadeGrossista INTEGER DEFAULT 0,
  StockMinimo INTEGER DEFAULT 0,
  StockMaximo INTEGER DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  PrecoDeVenda DOUBLE DEFAULT 0,
  LimitePreventivo INTEGER DEFAULT 0,
  CodigoDeBarras TEXT COLLATE NOCASE,
  MetodoCusteio TEXT COLLATE NOCASE,
  CriterioDoPreco TEXT COLLATE NOCASE,
  CodigoCriterioDoPreco TEXT COLLATE NOCASE,
  ValeIVA BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  AutoActualizarPrecoCoEstoque BOOLEAN DEFAULT 0,
  TaxaDeLucro DOUBLE DEFAULT 0,
  CaracterizacaoAduaneira TEXT COLLATE NOCASE,
  NumeroOnu TEXT COLLATE NOCASE,
  PrecoFixoDeCompra DOUBLE DEFAULT 0,
  DataRegisto DATETIME,
  EmPromocao BOOLEAN DEFAULT 0,
  DescontoDePromocao DOUBLE DEFAULT 0,
  DescontoDePromocaoUnidade TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  CodigoDoImpostoAGT TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  TaxaDoImposto DOUBLE DEFAULT 0,
  DesignacaoDoMotivo TEXT COLLATE NOCASE,
  TempoDeGarantia INTEGER DEFAULT 0,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImpostoAGT TEXT COLLATE NOCASE,
  CodigoProdutoExterno TEXT COLLATE NOCASE,
  EstoqueActual INTEGER DEFAULT 0,
  EssaCategoriaExpira BOOLEAN DEFAULT 0,
  NomeDaCategoria TEXT COLLATE NOCASE,
  NomeDaUnidade TEXT COLLATE NOCASE,
  ApelidoDaUnidade TEXT COLLATE NOCASE,
  DataExpiracao DATETIME,
  EhServico BOOLEAN DEFAULT 0,
  CodigoModulo TEXT COLLATE NOCASE,
  CodigoTipoRetencao TEXT COLLATE NOCASE,
  PossuiRetencaoNaFonte BOOLEAN DEFAULT 0,
  TaxaRetencaoNaFonte DOUBLE DEFAULT 0,
  NomeRetencaoNaFonte TEXT COLLATE NOCASE,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  CodigoPecaMecanica TEXT COLLATE NOCASE,
  CustoUnitarioDeArmazem DOUBLE DEFAULT 0,
  CustoUnitarioEncargosGerais DOUBLE DEFAULT 0,
  DescontodeAjustes DOUBLE DEFAULT 0,
  EstoqueVirtual INTEGER DEFAULT 0,
  Fotografia BLOB
);
CREATE TABLE tb03ProdutosDoInventario (
  Numeracao INTEGER DEFAULT 0,
  CodigoInventario TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  CodigoItemInventario TEXT COLLATE NOCASE,
  NomeProduto TEXT COLLATE NOCASE,
  EstoqueAnterior DOUBLE DEFAULT 0,
  QuantidadeAlterada DOUBLE DEFAULT 0,
  EstoqueActual INTEGER DEFAULT 0,
  Confirmado BOOLEAN DEFAULT 0,
  DataHoraConfirmacao DATETIME,
  UsernameConfirmacao TEXT COLLATE NOCASE,
  PrecoDeCompra DOUBLE DEFAULT 0,
  DataExpiracao DATETIME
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
-- First-run rows: the unit the product form requires (codes "UNI0" + number, as UnidadeProduto.ADICIONAR makes them).
INSERT INTO tb03UnidadeProdutos (Numeracao, CodigoUnidadeProduto, Designacao, Comentario, Excluido, Abreviatura) VALUES (1, 'UNI01', 'Unidade', '', 0, 'un');
CREATE TABLE tb03VendasMercadoria (
  Numeracao INTEGER DEFAULT 0,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE DEFAULT 0,
  ValorTributaval DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  NumeroDePrestacoes INTEGER DEFAULT 0,
  Confirmada BOOLEAN DEFAULT 0,
  CMV DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE DEFAULT 0,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE DEFAULT 0,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneDoCliente TEXT COLLATE NOCASE,
  CodigoDoDocumentoNoSaft TEXT COLLATE NOCASE,
  NomeCompletoDoUtilizador TEXT COLLATE NOCASE,
  MotivoDaIsencao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  DataDaEntrega DATETIME,
  EnderecoDeCargaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  MoradaDoCliente TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  CaeNata TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoDaPreFactura TEXT COLLATE NOCASE,
  CodigoDaPreFacturaAGT TEXT COLLATE NOCASE,
  Observaca1 TEXT COLLATE NOCASE,
  Observaca2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN DEFAULT 0,
  ValorRetencaoNaFonte DOUBLE DEFAULT 0,
  AgtCodigoRequisicaoNaFE TEXT COLLATE NOCASE,
  AgtEstadoAgtNaFE TEXT COLLATE NOCASE,
  AgtEstadoJalnevanNaFE TEXT COLLATE NOCASE,
  AgtFoiSubmetidoNaFE BOOLEAN DEFAULT 0,
  AgtNumeroFacturaNaFE TEXT COLLATE NOCASE,
  Anulada BOOLEAN DEFAULT 0,
  CodigoMoeda TEXT COLLATE NOCASE DEFAULT 'AOA',
  Desconto DOUBLE DEFAULT 0,
  FoiRectificada BOOLEAN DEFAULT 0,
  GlobalValorDescontoComercial TEXT COLLATE NOCASE,
  GlobalValorDescontoFinanceiro TEXT COLLATE NOCASE,
  GlobalValorImpostoExtra TEXT COLLATE NOCASE,
  GlobalValorImpostoIVA TEXT COLLATE NOCASE,
  GlobalValorImpostoTotal TEXT COLLATE NOCASE,
  GlobalValorLiquidadoNaFactura TEXT COLLATE NOCASE,
  GlobalValorLiquidoComImposto TEXT COLLATE NOCASE,
  GlobalValorLiquidoPorPagar TEXT COLLATE NOCASE,
  GlobalValorLiquidoSemImposto TEXT COLLATE NOCASE,
  GlobalValorPorPagarDepois TEXT COLLATE NOCASE,
  GlobalValorResidual TEXT COLLATE NOCASE,
  GlobalValorRetencaoExtra TEXT COLLATE NOCASE,
  GlobalValorRetencaoNaFonte TEXT COLLATE NOCASE,
  GlobalValorRetencaoTotal TEXT COLLATE NOCASE,
  GlobalValorVendaBruta TEXT COLLATE NOCASE,
  JsonDocumentoParaFE TEXT COLLATE NOCASE,
  QuadroDeImpostosJSON TEXT COLLATE NOCASE,
  QuadroDeIsencoesJSON TEXT COLLATE NOCASE,
  QuadroDePagamentosJSON TEXT COLLATE NOCASE,
  QuadroDeRetencoesJSON TEXT COLLATE NOCASE,
  TaxaDeCambio DOUBLE DEFAULT 0
);
CREATE TABLE tb03VendasMercadoriaProf (
  Numeracao INTEGER DEFAULT 0,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE DEFAULT 0,
  ValorTributaval DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  DescontoComercial DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  NumeroDePrestacoes INTEGER DEFAULT 0,
  Confirmada BOOLEAN DEFAULT 0,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE DEFAULT 0,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE DEFAULT 0,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneDoCliente TEXT COLLATE NOCASE,
  CodigoDoDocumentoNoSaft TEXT COLLATE NOCASE,
  NomeCompletoDoUtilizador TEXT COLLATE NOCASE,
  MotivoDaIsencao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  DataDaEntrega DATETIME,
  EnderecoDeCargaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  MoradaDoCliente TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  FoiEfectivada BOOLEAN DEFAULT 0,
  CodigoFacturaAGT TEXT COLLATE NOCASE,
  CodigoFacturaSige TEXT COLLATE NOCASE,
  Observaca1 TEXT COLLATE NOCASE,
  Observaca2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN DEFAULT 0,
  Anulada BOOLEAN DEFAULT 0,
  CodigoMoeda TEXT COLLATE NOCASE DEFAULT 'AOA',
  Desconto DOUBLE DEFAULT 0,
  FoiRectificada BOOLEAN DEFAULT 0,
  TaxaDeCambio DOUBLE DEFAULT 0
);
CREATE TABLE tb03VendasMercadoriaProForma (
  Numeracao INTEGER DEFAULT 0,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  Hora INTEGER DEFAULT 0,
  Minuto INTEGER DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  AnoEconomico INTEGER DEFAULT 0,
  Desconto DOUBLE DEFAULT 0,
  ImpostoDeConsumo DOUBLE DEFAULT 0,
  ValorLiquidoEntregue DOUBLE DEFAULT 0,
  ValorVenda DOUBLE DEFAULT 0
);
CREATE TABLE tb04CategoriaHospedes (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaHospede TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb04CategoriaQuartos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroCamas INTEGER DEFAULT 0,
  PrecoHora DOUBLE DEFAULT 0,
  PrecoDia DOUBLE DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  CustoMercadoriaHora DOUBLE DEFAULT 0,
  CustoMercadoriaDia DOUBLE DEFAULT 0
);
CREATE TABLE tb04Hospedes (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaHospede TEXT COLLATE NOCASE,
  CodigoHospede TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  BI TEXT COLLATE NOCASE,
  DataEntrada DATETIME,
  DataSaida DATETIME,
  HoraEntrada INTEGER DEFAULT 0,
  HoraSaida INTEGER DEFAULT 0,
  MinutoEntrada INTEGER DEFAULT 0,
  MinutoSaida INTEGER DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE
);
CREATE TABLE tb04Quartos (
  Numeracao INTEGER DEFAULT 0,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb05Caixas (
  Numeracao INTEGER DEFAULT 0,
  CodigoCaixa TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  Turno TEXT COLLATE NOCASE,
  DataFechamento DATETIME,
  HoraAbertura TEXT COLLATE NOCASE,
  Horafechamento TEXT COLLATE NOCASE,
  SaldoInicialNaCaixa DOUBLE DEFAULT 0,
  SaldoInicialNoBanco DOUBLE DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  UsuarioFechamentoMesmo TEXT COLLATE NOCASE,
  EhCaxaCentral BOOLEAN DEFAULT 0,
  EstaAberto BOOLEAN DEFAULT 0,
  SaldoDoDiaNaCaixa DOUBLE DEFAULT 0,
  SaldoDoDiaNoBanco DOUBLE DEFAULT 0,
  UsernameFechamento TEXT COLLATE NOCASE
);
CREATE TABLE tb05CaixasIndividual (
  Numeracao INTEGER DEFAULT 0,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  ValorInicial DOUBLE DEFAULT 0,
  ValorFinal TEXT COLLATE NOCASE,
  EstaAberto BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DataHoraFechamento DATETIME
);
CREATE TABLE tb05Diario (
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  UsernameTurnoUmAbertura TEXT COLLATE NOCASE,
  UsernameTurnoUmFecho TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TurnoUmAberto BOOLEAN DEFAULT 0
);
CREATE TABLE tb05DiarioAdjunto (
  DataRegistoDiario DATETIME
);
CREATE TABLE tb05Lancamentos (
  Numeracao INTEGER DEFAULT 0,
  CodigoMovimento TEXT COLLATE NOCASE,
  CodigoLancamento TEXT COLLATE NOCASE,
  CodigoConta TEXT COLLATE NOCASE,
  Debito DOUBLE DEFAULT 0,
  Credito DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME
);
CREATE TABLE tb05Movimentos (
  Numeracao INTEGER DEFAULT 0,
  CodigoMovimento TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Historico TEXT COLLATE NOCASE,
  Valor DOUBLE DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  Actividade TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb06CategoriaImobilizados (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaImobilizado TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Taxa DOUBLE DEFAULT 0,
  Tempo INTEGER DEFAULT 0,
  UnidadeDeTempo TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  ContaContabil TEXT COLLATE NOCASE,
  TipoAmortizacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb06ImobilizadoEntrada (
  Numeracao INTEGER DEFAULT 0,
  CodigoFuncionarioRecebe TEXT COLLATE NOCASE,
  CodigoFornecedorNoImobilizadoEntrada TEXT COLLATE NOCASE,
  UsernameRecebe TEXT COLLATE NOCASE,
  CodigoImobilizadoNasEntradas TEXT COLLATE NOCASE,
  CodigoEntradaImobilizado TEXT COLLATE NOCASE,
  DataEntradaImobilizado DATETIME,
  DataHoraEntradaImobilizado DATETIME,
  DataCompraImobilizado DATETIME,
  QuantidadeAnterior INTEGER DEFAULT 0,
  QuantidadeRentrada DOUBLE DEFAULT 0,
  QuantidadePosterior INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb06Imobilizados (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaImobilizado TEXT COLLATE NOCASE,
  CodigoImobilizado TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Preco DOUBLE DEFAULT 0,
  DataCompra DATETIME,
  Observacao TEXT COLLATE NOCASE,
  CodigoTipoImobilizado TEXT COLLATE NOCASE,
  CriterioAmortizacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  EstadoTecnico TEXT COLLATE NOCASE DEFAULT '',
  EstoqueActual DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb06ImobilizadoSaida (
  Numeracao INTEGER DEFAULT 0,
  CodigoFuncionarioEntrega TEXT COLLATE NOCASE,
  CodigoDepartamentoNasSaidas TEXT COLLATE NOCASE,
  UsernameEntrega TEXT COLLATE NOCASE,
  CodigoSaidaImobilizado TEXT COLLATE NOCASE,
  CodigoSaidaImobilizadoExterno TEXT COLLATE NOCASE,
  DataSaidaImobilizado DATETIME,
  DataHoraSaidaImobilizado DATETIME,
  EstadoDaSaida TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  NumeroDeItens INTEGER DEFAULT 0,
  CodigoVendaServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb06ImobilizadoSaidaDetalhes (
  Numeracao INTEGER DEFAULT 0,
  CodigoSaidaImobilizadoNasSaidas TEXT COLLATE NOCASE,
  CodigoDepartamentoNasSaidas TEXT COLLATE NOCASE,
  UsernameEntrega TEXT COLLATE NOCASE,
  CodigoImobilizadoNosDetalhesSaida TEXT COLLATE NOCASE,
  CodigoSaidaImobilizadoDetalhe TEXT COLLATE NOCASE,
  Quantidade DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb06Manutencao (
  Numeracao INTEGER DEFAULT 0,
  CodigoImobilizado TEXT COLLATE NOCASE,
  CodigoManutencao TEXT COLLATE NOCASE,
  DataManutencao DATETIME,
  IntervaloDeManutencao INTEGER DEFAULT 0,
  DataProximaManutencao DATETIME,
  CodigoFuncionarioTecnico TEXT COLLATE NOCASE,
  CodigoJalnevanExterno TEXT COLLATE NOCASE,
  TipoDeManutencao TEXT COLLATE NOCASE,
  DescricaoDaManutencao TEXT COLLATE NOCASE,
  CodigoAssento TEXT COLLATE NOCASE,
  CodigoCategoriaAutocarro TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoMantencao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataultimaManutencao TEXT COLLATE NOCASE,
  DescricaoGeral TEXT COLLATE NOCASE,
  DescricaoTecnica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  TipoManutencao TEXT COLLATE NOCASE
);
CREATE TABLE tb07CategoriaServicos (
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb07Servicos (
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  PrecoEstatico DOUBLE DEFAULT 0
);
CREATE TABLE tb07VendasServicos (
  ApelidoCliente TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoEmpresa TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  ValorBanco DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorCliente DOUBLE DEFAULT 0,
  ValorVendaServico DOUBLE DEFAULT 0
);
CREATE TABLE tb08CategoriaKilapiConcebido (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoria TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb08DetalhesGrupoGasto (
  CodigoGrupoDeGasto TEXT COLLATE NOCASE,
  NumeroFactura TEXT COLLATE NOCASE,
  IdActividade TEXT COLLATE NOCASE,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  ValorCliente DOUBLE DEFAULT 0,
  ValorDaVenda DOUBLE DEFAULT 0,
  Actividade TEXT COLLATE NOCASE
);
CREATE TABLE tb08Gastos (
  Numeracao INTEGER DEFAULT 0,
  CodigoGasto TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NumeroFactura TEXT COLLATE NOCASE,
  ValorGasto DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  Operacao TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  LancadoManualmente BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Mes INTEGER DEFAULT 0,
  AnoFiscal INTEGER DEFAULT 0,
  CodigoGrupoDeGasto TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  CodigoGastoDoExtorno TEXT COLLATE NOCASE,
  CodigoClasseGasto TEXT COLLATE NOCASE,
  CodigoOrcamento TEXT COLLATE NOCASE
);
CREATE TABLE tb08GrupoDeGastos (
  Numeracao INTEGER DEFAULT 0,
  CodigoGrupoDeGasto TEXT COLLATE NOCASE,
  ValorTotal DOUBLE DEFAULT 0,
  NumeroDeOperacoes INTEGER DEFAULT 0,
  IdActividade TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  EstaLancadoNaTesouraria BOOLEAN DEFAULT 0,
  EstaLancadoNaContabilidade BOOLEAN DEFAULT 0,
  DataRegistoDiario DATETIME,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  ValorCliente DOUBLE DEFAULT 0,
  CodigoCaixaIndividual TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiDado (
  Numeracao INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  CodigoKilapiDado TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  PrazoEmDias INTEGER DEFAULT 0,
  DataRegistoDiario DATETIME,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Anulado BOOLEAN DEFAULT 0,
  ValorResidual DOUBLE DEFAULT 0,
  NumeroDaPrestacao INTEGER DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  ValorRetencaoNaFonte DOUBLE DEFAULT 0,
  CodigoFornecedor TEXT COLLATE NOCASE,
  IdDocumento TEXT COLLATE NOCASE,
  MotivoDaAnulacao TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiDadoPgmto (
  Numeracao INTEGER DEFAULT 0,
  CodigoKilapiDadoPgmto TEXT COLLATE NOCASE,
  CodigoKilapiDado TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  ValorDaPrestacao DOUBLE DEFAULT 0,
  DescontoDaPrestacao TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  UsernameRecebe TEXT COLLATE NOCASE,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  NumeroDaPrestacao INTEGER DEFAULT 0,
  RegistoAnulado BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoReciboSige TEXT COLLATE NOCASE,
  CodigoReciboAGT TEXT COLLATE NOCASE,
  MotivoDaAnulacao TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiRecebido (
  Numeracao INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  CodigoCategoria TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  PrazoEmDias INTEGER DEFAULT 0,
  DataRegistoDiario DATETIME,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Anulado BOOLEAN DEFAULT 0,
  ValorResidual DOUBLE DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  MotivoDaAnulacao TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  LancamentoManual TEXT COLLATE NOCASE,
  NumeroDaPrestacao TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiRecebidoPgmto (
  Numeracao INTEGER DEFAULT 0,
  CodigoKilapiRecebidoPgmto TEXT COLLATE NOCASE,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  DescontoDaPrestacao DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  UsernameRecebe TEXT COLLATE NOCASE,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  NumeroDaPrestacao TEXT COLLATE NOCASE,
  RegistoAnulado BOOLEAN DEFAULT 0,
  UsuarioMesmo INTEGER DEFAULT 0,
  ValorDaPrestacao DOUBLE DEFAULT 0
);
CREATE TABLE tb08orcamentosMensais (
  Numeracao INTEGER DEFAULT 0,
  CodigoOrcamento TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  CodigoMes INTEGER DEFAULT 0,
  DataRegistoDiario DATETIME,
  UsernameAbertura TEXT COLLATE NOCASE,
  UsernameFechamento TEXT COLLATE NOCASE,
  ReceitasPrevistas TEXT COLLATE NOCASE,
  ReceitasRealizadas TEXT COLLATE NOCASE,
  DespesasPrevistas TEXT COLLATE NOCASE,
  DespesasRealizadas TEXT COLLATE NOCASE,
  SaldoDoOrcamento DOUBLE DEFAULT 0,
  OrcamentoConcluido BOOLEAN DEFAULT 0,
  DataConclusao DATETIME,
  Excluido BOOLEAN DEFAULT 0,
  Descricao TEXT COLLATE NOCASE,
  CodigoActividadeorigem TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  CodigoGasto TEXT COLLATE NOCASE,
  Efectivado TEXT COLLATE NOCASE,
  SaqueAutorizado BOOLEAN DEFAULT 0
);
CREATE TABLE tb08OrdensDeSaque (
  AnoEconomico TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  CodigoEntidade TEXT COLLATE NOCASE,
  CodigoOrdemSaque TEXT COLLATE NOCASE,
  ContaBancariaDaEntidade TEXT COLLATE NOCASE,
  DataExecussao DATETIME,
  DataRegistoDiario DATETIME,
  Efectivado TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Executada BOOLEAN DEFAULT 0,
  FinalidadeDoSque TEXT COLLATE NOCASE,
  IbanDaEntidade TEXT COLLATE NOCASE,
  LancadoNaContabilidade BOOLEAN DEFAULT 0,
  LancadoNaTesouraria BOOLEAN DEFAULT 0,
  ListaDeDestinatariosXML TEXT COLLATE NOCASE,
  NomeEntidade TEXT COLLATE NOCASE,
  ObservacaoDeAnexos TEXT COLLATE NOCASE,
  ObservacaoGeralTexto TEXT COLLATE NOCASE,
  ObservacaoGeralXML TEXT COLLATE NOCASE,
  TipoEntidade TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  UsuarioExecutor TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  ValordoSaque TEXT COLLATE NOCASE
);
CREATE TABLE tb08PreGastos (
  Numeracao INTEGER DEFAULT 0,
  CodigoGasto TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NumeroFactura TEXT COLLATE NOCASE,
  ValorGasto DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  Operacao TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  Efectivado BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoMes INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  NomeActividadedeOrigem TEXT COLLATE NOCASE,
  CodigoActividadeorigem TEXT COLLATE NOCASE,
  SaqueAutorizado BOOLEAN DEFAULT 0
);
CREATE TABLE tb08RubricasDoOrcamento (
  Numeracao INTEGER DEFAULT 0,
  CodigoRubricaOrcamento TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  NomeCategoriaGasto TEXT COLLATE NOCASE,
  ApelidoDaCategoria TEXT COLLATE NOCASE,
  CodigoOrcamento TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  CodigoMes INTEGER DEFAULT 0,
  DataRegistoDiario DATETIME,
  Nomedeusuario TEXT COLLATE NOCASE,
  ValorPrevisto DOUBLE DEFAULT 0,
  ValorRealizado DOUBLE DEFAULT 0,
  SaldoDaRubrica DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  CodigoDaContaPGC TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  NomeDaClasse TEXT COLLATE NOCASE,
  ApelidoClasse TEXT COLLATE NOCASE,
  CodigoActividadeorigem TEXT COLLATE NOCASE,
  CodigoGasto TEXT COLLATE NOCASE,
  Efectivado TEXT COLLATE NOCASE,
  SaqueAutorizado BOOLEAN DEFAULT 0
);
CREATE TABLE tb09Agencias (
  Numeracao INTEGER DEFAULT 0,
  CodigoMunicipio TEXT COLLATE NOCASE,
  CodigoAgencia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NomeDoResponsavel TEXT COLLATE NOCASE,
  Endereco TEXT COLLATE NOCASE,
  Telefone TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb09Assentos (
  Numeracao INTEGER DEFAULT 0,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoAssento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  EstaOcupado BOOLEAN DEFAULT 0,
  EhParaDeficientes BOOLEAN DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb09AssentosDaViagem (
  Numeracao INTEGER DEFAULT 0,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoAssento TEXT COLLATE NOCASE,
  CodigoViagem TEXT COLLATE NOCASE,
  CodigoAssentoViagem TEXT COLLATE NOCASE,
  ApelidoAssento TEXT COLLATE NOCASE,
  EstaOcupado BOOLEAN DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoVendaSige TEXT COLLATE NOCASE,
  CodigoVendaAGT TEXT COLLATE NOCASE,
  EhParaDeficientes BOOLEAN DEFAULT 0,
  EstaComCrianca BOOLEAN DEFAULT 0,
  EstaComBagagem BOOLEAN DEFAULT 0,
  Designacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb09Autocarros (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaAutocarro TEXT COLLATE NOCASE,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE,
  Cor TEXT COLLATE NOCASE,
  Matricula TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb09CategoriaAutocarros (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaAutocarro TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TipoDeTransporte TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb09Classes (
  Classe INTEGER DEFAULT 0,
  Designacao TEXT COLLATE NOCASE
);
-- First-run rows: the classes of Angola's chart of accounts (Plano Geral de Contabilidade), under which accounts are added.
INSERT INTO tb09Classes (Classe, Designacao) VALUES
  (1, 'Meios fixos e investimentos'), (2, 'Existências'), (3, 'Terceiros'), (4, 'Meios monetários'),
  (5, 'Capital e reservas'), (6, 'Proveitos e ganhos por natureza'), (7, 'Custos e perdas por natureza'), (8, 'Resultados');
CREATE TABLE tb09Contas (
  Numeracao INTEGER DEFAULT 0,
  Classe INTEGER DEFAULT 0,
  Conta INTEGER DEFAULT 0,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  ApareceNoBalanco BOOLEAN DEFAULT 0,
  DesignacaoPatrimonial TEXT COLLATE NOCASE,
  GrupoPatrimonial TEXT COLLATE NOCASE,
  SubGrupoPatrimonial TEXT COLLATE NOCASE
);
CREATE TABLE tb09DetalhesDaViagem (
  Numeracao INTEGER DEFAULT 0,
  CodigoViagem TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoDetalheViagem TEXT COLLATE NOCASE,
  NomeDoAssento TEXT COLLATE NOCASE,
  LinhaDaViagem TEXT COLLATE NOCASE,
  NomeAgenciaOrigem TEXT COLLATE NOCASE,
  NomeAgenciaChegada TEXT COLLATE NOCASE,
  DataPartida TEXT COLLATE NOCASE,
  HoraPartida TEXT COLLATE NOCASE,
  HoraChegada TEXT COLLATE NOCASE,
  Telefone TEXT COLLATE NOCASE,
  DiaDeSemana TEXT COLLATE NOCASE,
  Observacoes TEXT COLLATE NOCASE,
  ApelidoDoBilhete TEXT COLLATE NOCASE,
  Bi TEXT COLLATE NOCASE,
  NomePassangeiro TEXT COLLATE NOCASE,
  CodigoAgencia TEXT COLLATE NOCASE,
  CodigoMunicipio TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Endereco TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb09SubcontasFilho (
  Numeracao INTEGER DEFAULT 0,
  SubcontaPai TEXT COLLATE NOCASE,
  SubcontaFilho TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  OrdemDePesquisa INTEGER DEFAULT 0
);
CREATE TABLE tb09SubcontasNeto (
  Numeracao INTEGER DEFAULT 0,
  SubcontaFilho TEXT COLLATE NOCASE,
  SubcontaNeto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE
);
CREATE TABLE tb09SubcontasPai (
  Numeracao INTEGER DEFAULT 0,
  Conta INTEGER DEFAULT 0,
  SubcontaPai TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE
);
CREATE TABLE tb09Viagens (
  Numeracao INTEGER DEFAULT 0,
  CodigoServico TEXT COLLATE NOCASE,
  CodigoViagem TEXT COLLATE NOCASE,
  CodigoAgencia TEXT COLLATE NOCASE,
  CodigoAgenciaChegada TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoAutocarro TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  DataHoraPartida DATETIME,
  DataHoraChegada DATETIME,
  Valor DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  NumeroDeAssentos INTEGER DEFAULT 0,
  JaFoiFinalizada BOOLEAN DEFAULT 0,
  Estado TEXT COLLATE NOCASE,
  Vagas INTEGER DEFAULT 0,
  HoraPartida TEXT COLLATE NOCASE,
  HoraChegada TEXT COLLATE NOCASE,
  DataPartida DATETIME,
  DataChegada DATETIME,
  CodigoFuncionarioAdjunto TEXT COLLATE NOCASE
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
-- First-run rows: the tax categories the AGT documents name (IVA, Imposto do Selo, Não sujeição).
INSERT INTO tb100CategoriaImpostos (CodigoCategoriaImposto, Designacao, AditeMontanteFixo, Excluido) VALUES
  ('IVA', 'IVA', 0, 0), ('IS', 'Imposto do Selo', 0, 0), ('NS', 'Não sujeição', 0, 0);
CREATE TABLE tb100DocumentosElectronicos (
  Numeracao DOUBLE DEFAULT 0,
  CodigoDocumentoElectronico TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  CodigoCAE TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraDaVenda DATETIME,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataDaUltimaModificacaoAGT DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameUltimoModificador TEXT COLLATE NOCASE,
  UsernameEmissorDaFactura TEXT COLLATE NOCASE,
  AssinaturaDigital TEXT COLLATE NOCASE,
  VersaoDaChave TEXT COLLATE NOCASE,
  DataDaAssinaturaDigital DATETIME,
  CodigoCliente TEXT COLLATE NOCASE,
  EnderecoDeCaragaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  ListaDeprodutosXML TEXT COLLATE NOCASE,
  ValorTotalSemDesconto DOUBLE DEFAULT 0,
  ValorTotalDoDesconto DOUBLE DEFAULT 0,
  ValorTotalDoImposto DOUBLE DEFAULT 0,
  ValorDebito DOUBLE DEFAULT 0,
  ValorCredito DOUBLE DEFAULT 0,
  AnoFiscal DOUBLE DEFAULT 0,
  PeriodoTributario DOUBLE DEFAULT 0,
  CodigoSerie TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocumentoManualAGT TEXT COLLATE NOCASE,
  NumeroSequencialManualAGT INTEGER DEFAULT 0,
  DataHoraManual DATETIME,
  CodigoSerieManual TEXT COLLATE NOCASE,
  MoedaXML TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  GrossTotalNoHash TEXT COLLATE NOCASE,
  NetTotalEstatico TEXT COLLATE NOCASE,
  ImpostoEstatico DOUBLE DEFAULT 0,
  DescontoEstatico DOUBLE DEFAULT 0,
  UsuarioModificadorMesmo TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DocumentoJSON TEXT COLLATE NOCASE,
  FoiReportadoNaFE BOOLEAN DEFAULT 0,
  CodigoDocumentoNaFE TEXT COLLATE NOCASE,
  EstadoDoDocumentoNaFE TEXT COLLATE NOCASE,
  CodigoDocumento TEXT COLLATE NOCASE
);
-- The status and signature times are the signed text (yyyy-MM-ddTHH:mm:ss) the sales write and the SAF-T
-- reads back as it is (SaftInvoce: InvoiceStatusDate, SystemEntryDate), not dates.
CREATE TABLE tb100DocumentosSaft (
  Numeracao INTEGER DEFAULT 0,
  CodigoDocumento TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  CodigoCAE TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraDaVenda DATETIME,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataDaUltimaModificacaoAGT TEXT COLLATE NOCASE,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameUltimoModificador TEXT COLLATE NOCASE,
  UsernameEmissorDaFactura TEXT COLLATE NOCASE,
  AssinaturaDigital TEXT COLLATE NOCASE,
  VersaoDaChave TEXT COLLATE NOCASE,
  DataDaAssinaturaDigital TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  EnderecoDeCaragaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  ListaDeprodutosXML TEXT COLLATE NOCASE,
  ValorTotalSemDesconto DOUBLE DEFAULT 0,
  ValorTotalDoDesconto DOUBLE DEFAULT 0,
  ValorTotalDoImposto DOUBLE DEFAULT 0,
  ValorDebito DOUBLE DEFAULT 0,
  ValorCredito DOUBLE DEFAULT 0,
  AnoFiscal INTEGER DEFAULT 0,
  PeriodoTributario TEXT COLLATE NOCASE,
  CodigoSerie TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocumentoManualAGT TEXT COLLATE NOCASE,
  NumeroSequencialManualAGT INTEGER DEFAULT 0,
  DataHoraManual DATETIME,
  CodigoSerieManual TEXT COLLATE NOCASE,
  MoedaXML TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  GrossTotalNoHash TEXT COLLATE NOCASE,
  NetTotalEstatico TEXT COLLATE NOCASE,
  ImpostoEstatico DOUBLE DEFAULT 0,
  DescontoEstatico DOUBLE DEFAULT 0,
  UsuarioModificadorMesmo TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoDaSerie TEXT COLLATE NOCASE
);
CREATE TABLE tb100FicheiroDeAuditoriaFiscal (
  Numeracao INTEGER DEFAULT 0,
  CodigoSaft TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraRegistoDiario DATETIME,
  DataInicio DATETIME,
  DataFim DATETIME,
  Username TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  Mes INTEGER DEFAULT 0,
  AnoFiscal INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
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
-- First-run rows: Angola's VAT rates, the product and service forms' tax list (Imposto: Estado 'Activo'), with the
-- AGT tax codes (NOR normal 14 %, INT 7 %, RED 5 % the food basket, ISE exempt, the code the forms ask a reason for);
-- rates, not fixed amounts (EhEstatico 0: FrmImpostosSujeitos edits a fixed one's MontanteDoImposto).
INSERT INTO tb100Impostos (Numeracao, CodigoCategoriaImposto, CodigoImposto, PaisDoImposto, CodigoImpostoAGT, DescricaoDoImposto, DataDeFimDeVigencia, EhEstatico, TaxaDoImposto, MontanteDoImposto, Excluido, Estado, Observacao, RegimeDoIva, ObsDonoDoIVA) VALUES
  (1, 'IVA', 'IMP01', 'AO', 'NOR', 'IVA 14%', '2099-12-31 00:00:00', 0, 14, 0, 0, 'Activo', '', 'Regime Geral', ''),
  (2, 'IVA', 'IMP02', 'AO', 'INT', 'IVA 7%', '2099-12-31 00:00:00', 0, 7, 0, 0, 'Activo', '', 'Regime Geral', ''),
  (3, 'IVA', 'IMP03', 'AO', 'RED', 'IVA 5%', '2099-12-31 00:00:00', 0, 5, 0, 0, 'Activo', '', 'Regime Geral', ''),
  (4, 'IVA', 'IMP04', 'AO', 'ISE', 'Isento', '2099-12-31 00:00:00', 0, 0, 0, 0, 'Activo', '', 'Regime Geral', '');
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
-- First-run rows: the AGT's VAT exemption codes, the reasons an exempt (ISE) product or service is given
-- (LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO: the active ones), and the category's own reason 'IVA',
-- "Sem isenção", which BUSCAR_MOTIVO_PADRAO_do_iva reads for every taxed item (EhParanada: the category's default,
-- kept out of the reasons screen and, inactive, out of the exemption list).
INSERT INTO tb100MotivosDeIsencao (NumeracaoDoGrupo, CodigoCategoriaImposto, CodigoMotivo, Designacao, DescricaoAGT, RegimeDoIVA, DescricaoSigenatica, EhParanada, Lei, Numeracao, Excluido, Activo) VALUES
  ('1', 'IVA', 'IVA', 'Sem isenção', 'Sem isenção', 'Regime Geral', 'Sem isenção', 1, '-', 1, 0, 0),
  ('1', 'IVA', 'M00', 'M00', 'Regime Transitório', 'Regime Simplificado', 'Regime Transitório', 0, 'Regime Transitório', 2, 0, 1),
  ('1', 'IVA', 'M02', 'M02', 'Transmissão de bens e serviço não sujeita', 'Regime Geral', 'Transmissão de bens e serviço não sujeita', 0, 'Transmissão de bens e serviço não sujeita', 3, 0, 1),
  ('1', 'IVA', 'M04', 'M04', 'IVA - Regime de Exclusão', 'Regime de Exclusão', 'IVA - Regime de Exclusão', 0, 'IVA - Regime de Exclusão', 4, 0, 1),
  ('1', 'IVA', 'M10', 'M10', 'Isento nos termos da alínea a) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea a) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea a) do CIVA', 5, 0, 1),
  ('1', 'IVA', 'M11', 'M11', 'Isento nos termos da alínea b) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea b) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea b) do CIVA', 6, 0, 1),
  ('1', 'IVA', 'M12', 'M12', 'Isento nos termos da alínea c) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea c) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea c) do CIVA', 7, 0, 1),
  ('1', 'IVA', 'M13', 'M13', 'Isento nos termos da alínea d) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea d) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea d) do CIVA', 8, 0, 1),
  ('1', 'IVA', 'M14', 'M14', 'Isento nos termos da alínea e) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea e) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea e) do CIVA', 9, 0, 1),
  ('1', 'IVA', 'M15', 'M15', 'Isento nos termos da alínea f) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea f) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea f) do CIVA', 10, 0, 1),
  ('1', 'IVA', 'M16', 'M16', 'Isento nos termos da alínea g) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea g) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea g) do CIVA', 11, 0, 1),
  ('1', 'IVA', 'M17', 'M17', 'Isento nos termos da alínea h) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea h) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea h) do CIVA', 12, 0, 1),
  ('1', 'IVA', 'M18', 'M18', 'Isento nos termos da alínea i) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea i) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea i) do CIVA', 13, 0, 1),
  ('1', 'IVA', 'M19', 'M19', 'Isento nos termos da alínea j) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea j) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea j) do CIVA', 14, 0, 1),
  ('1', 'IVA', 'M20', 'M20', 'Isento nos termos da alínea k) do nº1 do artigo 12.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea k) do nº1 do artigo 12.º do CIVA', 0, 'Artigo 12.º, nº1, alínea k) do CIVA', 15, 0, 1),
  ('1', 'IVA', 'M30', 'M30', 'Isento nos termos da alínea a) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea a) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea a) do CIVA', 16, 0, 1),
  ('1', 'IVA', 'M31', 'M31', 'Isento nos termos da alínea b) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea b) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea b) do CIVA', 17, 0, 1),
  ('1', 'IVA', 'M32', 'M32', 'Isento nos termos da alínea c) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea c) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea c) do CIVA', 18, 0, 1),
  ('1', 'IVA', 'M33', 'M33', 'Isento nos termos da alínea d) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea d) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea d) do CIVA', 19, 0, 1),
  ('1', 'IVA', 'M34', 'M34', 'Isento nos termos da alínea e) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea e) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea e) do CIVA', 20, 0, 1),
  ('1', 'IVA', 'M35', 'M35', 'Isento nos termos da alínea f) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea f) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea f) do CIVA', 21, 0, 1),
  ('1', 'IVA', 'M36', 'M36', 'Isento nos termos da alínea g) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea g) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea g) do CIVA', 22, 0, 1),
  ('1', 'IVA', 'M37', 'M37', 'Isento nos termos da alínea h) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea h) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea h) do CIVA', 23, 0, 1),
  ('1', 'IVA', 'M38', 'M38', 'Isento nos termos da alínea i) do artigo 15.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea i) do artigo 15.º do CIVA', 0, 'Artigo 15.º, alínea i) do CIVA', 24, 0, 1),
  ('1', 'IVA', 'M90', 'M90', 'Isento nos termos da alínea a) do nº1 do artigo 16.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea a) do nº1 do artigo 16.º do CIVA', 0, 'Artigo 16.º, nº1, alínea a) do CIVA', 25, 0, 1),
  ('1', 'IVA', 'M91', 'M91', 'Isento nos termos da alínea b) do nº1 do artigo 16.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea b) do nº1 do artigo 16.º do CIVA', 0, 'Artigo 16.º, nº1, alínea b) do CIVA', 26, 0, 1),
  ('1', 'IVA', 'M92', 'M92', 'Isento nos termos da alínea c) do nº1 do artigo 16.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea c) do nº1 do artigo 16.º do CIVA', 0, 'Artigo 16.º, nº1, alínea c) do CIVA', 27, 0, 1),
  ('1', 'IVA', 'M93', 'M93', 'Isento nos termos da alínea d) do nº1 do artigo 16.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea d) do nº1 do artigo 16.º do CIVA', 0, 'Artigo 16.º, nº1, alínea d) do CIVA', 28, 0, 1),
  ('1', 'IVA', 'M94', 'M94', 'Isento nos termos da alínea e) do nº1 do artigo 16.º do CIVA', 'Regime Geral', 'Isento nos termos da alínea e) do nº1 do artigo 16.º do CIVA', 0, 'Artigo 16.º, nº1, alínea e) do CIVA', 29, 0, 1);
CREATE TABLE tb100NotaDeCredito (
  Numeracao INTEGER DEFAULT 0,
  CodigoNotaCredito TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdDocumentoDeOrigem TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaNota TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0
);
CREATE TABLE tb100NotaDeDebito (
  Numeracao INTEGER DEFAULT 0,
  CodigoNotaDebito TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdDocumentoDeOrigem TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaNota TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  IdDocumento TEXT COLLATE NOCASE
);
CREATE TABLE tb100NotasDeCobranca (
  Numeracao INTEGER DEFAULT 0,
  CodigoNotaCobranca TEXT COLLATE NOCASE,
  CodigoNotaCobrancaAGT TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaNota DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataHoraEstadoDoc DATETIME,
  MotivoDaAlteracao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  FormasDePagamento TEXT COLLATE NOCASE,
  EmitidoMesmo BOOLEAN DEFAULT 0,
  IdentificacaoTransacao TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  NifCliente TEXT COLLATE NOCASE,
  TelefoneCliente TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb100NotasDeCobrancaDetalhes (
  Numeracao INTEGER DEFAULT 0,
  CodigoNotaCobrancaDetalhe TEXT COLLATE NOCASE,
  CodigoNotaCobranca TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdDocumentoDeOrigem TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaDivida TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  CodigoDaVendaOuPS TEXT COLLATE NOCASE,
  DescontoFinanceiro DOUBLE DEFAULT 0
);
CREATE TABLE tb100Payments (
  Numeracao INTEGER DEFAULT 0,
  AnoFiscal INTEGER DEFAULT 0,
  CodigoDaSerie TEXT COLLATE NOCASE,
  CodigoPagamento TEXT COLLATE NOCASE,
  CodigoPagamentoAGT TEXT COLLATE NOCASE,
  PeridoContabilistico INTEGER DEFAULT 0,
  IdentificacaoDaTransacao TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  CodigoTipoRecibo TEXT COLLATE NOCASE,
  DescricaoDoRecibo TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  FormasDePagamento TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  DataHoraGravacao TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  LinhasDoDocumento TEXT COLLATE NOCASE,
  Totais TEXT COLLATE NOCASE,
  ValorDebitoAd TEXT COLLATE NOCASE,
  ValorCreditoAd TEXT COLLATE NOCASE,
  EstadoDoRecibo TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoMoeda TEXT COLLATE NOCASE,
  TaxaDeCambio TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb100RecibosDePagamento (
  Numeracao INTEGER DEFAULT 0,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoRecibo TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorRecibo DOUBLE DEFAULT 0,
  ValorCaixa DOUBLE DEFAULT 0,
  ValorBanco DOUBLE DEFAULT 0,
  ValorCliente DOUBLE DEFAULT 0,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER DEFAULT 0,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataHoraEstadoDoc DATETIME,
  MotivoDaAlteracao TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN DEFAULT 0,
  LancadaNaContabilidade BOOLEAN DEFAULT 0,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  FormasDePagamento TEXT COLLATE NOCASE,
  EmitidoMesmo BOOLEAN DEFAULT 0,
  IdentificacaoTransacao TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocAGT TEXT COLLATE NOCASE,
  CodigoVendaOuPs TEXT COLLATE NOCASE,
  NomeDoCliente TEXT COLLATE NOCASE,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneCliente TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  ValorRetencaoNaFonte DOUBLE DEFAULT 0,
  CodigoMoeda TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE DEFAULT 0,
  TaxaDeCambio DOUBLE DEFAULT 0
);
CREATE TABLE tb100RecibosDePagamentoDetalhes (
  Numeracao INTEGER DEFAULT 0,
  CodigoReciboDetalhe TEXT COLLATE NOCASE,
  CodigoRecibo TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdInvoiceDeOrigemAGT TEXT COLLATE NOCASE,
  DataDocOrigem DATETIME,
  DescricaoDaLinha TEXT COLLATE NOCASE,
  DescontoFinanceiro DOUBLE DEFAULT 0,
  ValorDaDivida DOUBLE DEFAULT 0,
  ValorPagoDestaVez DOUBLE DEFAULT 0,
  Debito DOUBLE DEFAULT 0,
  Credito DOUBLE DEFAULT 0,
  TaxaDeImposto DOUBLE DEFAULT 0,
  CodigoTipoImposto TEXT COLLATE NOCASE,
  IdPaisDoImposto TEXT COLLATE NOCASE,
  CodigoTaxaImposto TEXT COLLATE NOCASE,
  PercentagemDaTaxa DOUBLE DEFAULT 0,
  MontanteDoImposto DOUBLE DEFAULT 0,
  MotivoDeIsencao TEXT COLLATE NOCASE,
  CodigoMotivoIsencao TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  CodigoDaVendaOuPS TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  NumeroDaPrestacao INTEGER DEFAULT 0,
  CodigoDoKilapiDado TEXT COLLATE NOCASE
);
CREATE TABLE tb100RegimesDeImposto (
  Numeracao INTEGER DEFAULT 0,
  CodigoRegime TEXT COLLATE NOCASE,
  NomeDoRegime TEXT COLLATE NOCASE
);
-- First-run rows: the VAT regimes the company form offers.
INSERT INTO tb100RegimesDeImposto (Numeracao, CodigoRegime, NomeDoRegime) VALUES (1, '0', 'Regime Geral'), (2, '1', 'Regime Simplificado'), (3, '2', 'Regime de Exclusão');
CREATE TABLE tb100SerieDeDocumentos (
  Numeracao INTEGER DEFAULT 0,
  CodigoSerie TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Periodicidade INTEGER DEFAULT 0,
  DataInicio DATETIME,
  DataFim DATETIME,
  ModoDeUso TEXT COLLATE NOCASE,
  EstaDepreciado BOOLEAN DEFAULT 0,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN DEFAULT 0
);
-- First-run rows: the series of the economic year the build makes (tb00AnoEconomico), as the login makes one for a
-- new year (frmLoginNovo.CRIAR_NOVA_SERIE_DE_DOCUMENTOS: code the year, twelve years long, "Profissional", origin P,
-- the default); later years get theirs from the login.
INSERT INTO tb100SerieDeDocumentos (Numeracao, CodigoSerie, Comentario, Excluido, Periodicidade, DataInicio, DataFim, ModoDeUso, EstaDepreciado, OrigemDoDocumento, Designacao, EhPadrao)
  VALUES (1, strftime('%Y', 'now'), 'Sem comentário', 0, 12, strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now', '+12 years'), 'Profissional', 0, 'P', strftime('%Y', 'now'), 1);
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
-- First-run rows: the document types the program issues, each with the year's series for its three origins, as the
-- login gives a new year's series to every type (TiposDeDocumentos.ATRIBUIR_SERIE_A_TODOS_DOCUMENTOS_so_P); the sale,
-- order, pro-forma and receipt screens read their series here (Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO).
INSERT INTO tb100TiposDocAGT (Numeracao, CodigoTipoDocumento, Designacao, Apelido, Modulo, Comentario, Excluido, CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado, ModeloDaFactura) VALUES
  (1, 'FT', 'Factura', 'FT', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (2, 'FR', 'Factura/Recibo', 'FR', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (3, 'VD', 'Venda a Dinheiro', 'VD', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (4, 'NC', 'Nota de Crédito', 'NC', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (5, 'ND', 'Nota de Débito', 'ND', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (6, 'RC', 'Recibo', 'RC', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (7, 'RE', 'Estorno de Recibo', 'RE', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (8, 'AR', 'Aviso de Cobrança', 'AR', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (9, 'PP', 'Pró-Forma', 'PP', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (10, 'OR', 'Orçamento', 'OR', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (11, 'NE', 'Nota de Encomenda', 'NE', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (12, 'GR', 'Guia de Remessa', 'GR', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (13, 'GT', 'Guia de Transporte', 'GT', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), ''),
  (14, 'NG', 'Nota de Garantia', 'NG', 'Vendas', '', 0, strftime('%Y', 'now'), strftime('%Y', 'now'), strftime('%Y', 'now'), '');
CREATE TABLE tb100WorkingDocuments (
  Numeracao INTEGER DEFAULT 0,
  CodigoDocumento TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  CodigoCAE TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraDaVenda DATETIME,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataDaUltimaModificacaoAGT TEXT COLLATE NOCASE,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameUltimoModificador TEXT COLLATE NOCASE,
  UsernameEmissorDaFactura TEXT COLLATE NOCASE,
  AssinaturaDigital TEXT COLLATE NOCASE,
  VersaoDaChave TEXT COLLATE NOCASE,
  DataDaAssinaturaDigital DATETIME,
  CodigoCliente TEXT COLLATE NOCASE,
  EnderecoDeCaragaXML TEXT COLLATE NOCASE,
  EnderecoDeDescargaXML TEXT COLLATE NOCASE,
  ListaDeprodutosXML TEXT COLLATE NOCASE,
  ValorTotalSemDesconto DOUBLE DEFAULT 0,
  ValorTotalDoDesconto DOUBLE DEFAULT 0,
  ValorTotalDoImposto DOUBLE DEFAULT 0,
  ValorDebito DOUBLE DEFAULT 0,
  ValorCredito DOUBLE DEFAULT 0,
  AnoFiscal INTEGER DEFAULT 0,
  PeriodoTributario DOUBLE DEFAULT 0,
  CodigoSerie TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocumentoManualAGT TEXT COLLATE NOCASE,
  NumeroSequencialManualAGT INTEGER DEFAULT 0,
  DataHoraManual DATETIME,
  CodigoSerieManual TEXT COLLATE NOCASE,
  MoedaXML TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  GrossTotalNoHash TEXT COLLATE NOCASE,
  NetTotalEstatico TEXT COLLATE NOCASE,
  ImpostoEstatico DOUBLE DEFAULT 0,
  DescontoEstatico DOUBLE DEFAULT 0,
  UsuarioModificadorMesmo TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb12Bancos (
  Numeracao INTEGER DEFAULT 0,
  CodigoDoBanco TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Abreviatura TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  EhPadrao BOOLEAN DEFAULT 0
);
CREATE TABLE tb12ContasBancarias (
  Numeracao INTEGER DEFAULT 0,
  CodigoDoBanco TEXT COLLATE NOCASE,
  CodigoContaBancaria TEXT COLLATE NOCASE,
  NumeroDeConta TEXT COLLATE NOCASE,
  Iban TEXT COLLATE NOCASE,
  ApareceNaFactura BOOLEAN DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb13KilapiDado (
  Numeracao INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  CodigoKilapiDado TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  TipoActividade TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  PrazoEmDias TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  NumeroPrestacoes INTEGER DEFAULT 0,
  CodigoDoDocumento TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Anulado BOOLEAN DEFAULT 0,
  ValorResidual DOUBLE DEFAULT 0,
  NomeDoCliente TEXT COLLATE NOCASE
);
CREATE TABLE tb13KilapiRecebido (
  Numeracao INTEGER DEFAULT 0,
  AnoEconomico INTEGER DEFAULT 0,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  TipoActividade TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE DEFAULT 0,
  TaxaJuros DOUBLE DEFAULT 0,
  PrazoEmDias INTEGER DEFAULT 0,
  DataRegistoDiario DATETIME,
  NumeroPrestacoes INTEGER DEFAULT 0,
  CodigoDaActividade TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Codigocategoria TEXT COLLATE NOCASE
);
CREATE TABLE tb13PrestacoesPorPagar (
  Numeracao INTEGER DEFAULT 0,
  CodigoPrestacao TEXT COLLATE NOCASE,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  ValorDaPrestacao DOUBLE DEFAULT 0,
  DataRegistoDiario DATETIME,
  UsernameEntrega TEXT COLLATE NOCASE,
  DataPagamento DATETIME,
  DataInicio DATETIME,
  DataFim DATETIME,
  Pago BOOLEAN DEFAULT 0,
  UsernameRecebe TEXT COLLATE NOCASE
);
CREATE TABLE tb14CategoriaProjecto (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaProjecto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb14Estados (
  Codigo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb14MateriaPrima (
  Numeracao INTEGER DEFAULT 0,
  CodigoMateriaPrima TEXT COLLATE NOCASE,
  SubContaPai TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  SubContaFilho TEXT COLLATE NOCASE
);
CREATE TABLE tb14ProJectosDeCC (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaProjecto TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  CodigoMunicipio TEXT COLLATE NOCASE,
  EnderecoDetalhado TEXT COLLATE NOCASE,
  EstadoDoProjecto TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataHoraEntrada DATETIME,
  DataHoraPrevista DATETIME,
  DataHoraEntrega DATETIME,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  PrecoDoProjecto DOUBLE DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  CodigoVendaServicoProF TEXT COLLATE NOCASE,
  CodigoVendaServicoReal TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  TaxaDeExecussao DOUBLE DEFAULT 0,
  TipoDeEmissao TEXT COLLATE NOCASE,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  Codigoservico TEXT COLLATE NOCASE,
  PrecoEstatico DOUBLE DEFAULT 0
);
CREATE TABLE tb17CategoriaQuartos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  DescricaoParaLegenda TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb17ComprasDohospede (
  Numeracao INTEGER DEFAULT 0,
  CodigoOcupacaoQuarto TEXT COLLATE NOCASE,
  CodigoCompraDoHospede TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataHoraRegisto DATETIME,
  ValorCompra DOUBLE DEFAULT 0,
  ValorDescontoComercial DOUBLE DEFAULT 0,
  ValorImposto DOUBLE DEFAULT 0,
  ValorTotal DOUBLE DEFAULT 0,
  ValorDescontoFinanceiro DOUBLE DEFAULT 0,
  ValorLiquido DOUBLE DEFAULT 0,
  CodigoVendaAGT TEXT COLLATE NOCASE,
  EstadoDoDocumentoAGT TEXT COLLATE NOCASE,
  EstadoDaCompraJalnevan TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoServicoDoQuarto TEXT COLLATE NOCASE,
  UsernameAtendente TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb17OcupacoesDeQuarto (
  Numeracao INTEGER DEFAULT 0,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoServicoQuarto TEXT COLLATE NOCASE,
  CodigoOcupacaoQuarto TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataHoraRegisto DATETIME,
  TempoEmHoras DOUBLE DEFAULT 0,
  DataHoraEntrada DATETIME,
  DataHoraSaida DATETIME,
  DataHoraSaidaReal DATETIME,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  OcupacaoFinalizada BOOLEAN DEFAULT 0,
  ValorTotal DOUBLE DEFAULT 0,
  Username TEXT COLLATE NOCASE,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE,
  Cor TEXT COLLATE NOCASE,
  Matricula TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0
);
CREATE TABLE tb17Quartos (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeCamas INTEGER DEFAULT 0,
  EstaOcupado BOOLEAN DEFAULT 0,
  EstadoDoQuartoPT TEXT COLLATE NOCASE,
  DataHoraLivre DATETIME,
  CodigoCliente TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb17Reservas (
  Numeracao INTEGER DEFAULT 0,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoServicoDoQuarto TEXT COLLATE NOCASE,
  CodigoReserva TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataHoraRegisto DATETIME,
  TempoEmHoras TEXT COLLATE NOCASE,
  DataHoraEntrada DATETIME,
  DataHoraSaida DATETIME,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  EstadoDaReserva TEXT COLLATE NOCASE,
  ValorTotal DOUBLE DEFAULT 0,
  ValorAdiantado DOUBLE DEFAULT 0,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Quantidade DOUBLE DEFAULT 0,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb17ServicosDoQuarto (
  Numeracao INTEGER DEFAULT 0,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  CodigoServicoDoQuarto TEXT COLLATE NOCASE,
  DesignacaoDoServico TEXT COLLATE NOCASE,
  PrecoDeVendaSemIva DOUBLE DEFAULT 0,
  TempoEmHoras INTEGER DEFAULT 0,
  Excluido BOOLEAN DEFAULT 0,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb18Fabricas (
  Numeracao INTEGER DEFAULT 0,
  CodigoFabrica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Conta INTEGER DEFAULT 0,
  SubContaPai TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb18GastosDeMatPriDoPacote (
  Numeracao INTEGER DEFAULT 0,
  CodigoDetalhePacote TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  CodigoMateriaPrima TEXT COLLATE NOCASE,
  CodigoLoteMatPri TEXT COLLATE NOCASE,
  Quantidade INTEGER DEFAULT 0
);
CREATE TABLE tb18LoteMateriaPrima (
  Numeracao INTEGER DEFAULT 0,
  CodigoLoteMatPri TEXT COLLATE NOCASE,
  CodigoMateriaPrima TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE DEFAULT 0,
  DataExpiracao DATETIME,
  Username TEXT COLLATE NOCASE,
  QuantidadeInicial INTEGER DEFAULT 0,
  Existencia INTEGER DEFAULT 0,
  DataRegistoDiario DATETIME,
  CodigoFornecedor TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb18ModDoPacote (
  Numeracao INTEGER DEFAULT 0,
  CodigoModDoPacote TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  Valor DOUBLE DEFAULT 0,
  Historico TEXT COLLATE NOCASE,
  CodigoMovimento TEXT COLLATE NOCASE
);
CREATE TABLE tb18Pacotes (
  Numeracao INTEGER DEFAULT 0,
  CodigoPacote TEXT COLLATE NOCASE,
  CodigoFabrica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Quantidade INTEGER DEFAULT 0,
  DataAbertura DATETIME,
  Observacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE
);
CREATE TABLE tb18ServicosDeTerceirosDoPacote (
  Numeracao INTEGER DEFAULT 0,
  CodigoGastoDoPacote TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  Valor DOUBLE DEFAULT 0,
  Historico TEXT COLLATE NOCASE
);
CREATE TABLE tbAjudaLancamentoContabil (
  Numeracao INTEGER DEFAULT 0,
  Codigo TEXT COLLATE NOCASE,
  Conta TEXT COLLATE NOCASE,
  Operacao TEXT COLLATE NOCASE,
  Debito DOUBLE DEFAULT 0,
  Credito DOUBLE DEFAULT 0
);
CREATE TABLE tbConfResets (
  CodigoRecet TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN DEFAULT 0,
  Numeracao TEXT COLLATE NOCASE,
  Padrao BOOLEAN DEFAULT 0,
  Padronizavel TEXT COLLATE NOCASE,
  PrimaryKeyName TEXT COLLATE NOCASE,
  TableName TEXT COLLATE NOCASE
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
CREATE TABLE Usuarios (
  A01 BOOLEAN DEFAULT 0,
  A02 BOOLEAN DEFAULT 0,
  A03 BOOLEAN DEFAULT 0,
  A04 BOOLEAN DEFAULT 0,
  A05 BOOLEAN DEFAULT 0,
  A06 BOOLEAN DEFAULT 0,
  A07 BOOLEAN DEFAULT 0,
  A08 BOOLEAN DEFAULT 0,
  A09 BOOLEAN DEFAULT 0,
  A10 BOOLEAN DEFAULT 0,
  A11 BOOLEAN DEFAULT 0,
  A12 BOOLEAN DEFAULT 0,
  A13 BOOLEAN DEFAULT 0,
  A14 BOOLEAN DEFAULT 0,
  B01 BOOLEAN DEFAULT 0,
  B02 BOOLEAN DEFAULT 0,
  B03 BOOLEAN DEFAULT 0,
  B04 BOOLEAN DEFAULT 0,
  B05 BOOLEAN DEFAULT 0,
  B06 BOOLEAN DEFAULT 0,
  B07 BOOLEAN DEFAULT 0,
  C01 BOOLEAN DEFAULT 0,
  C02 BOOLEAN DEFAULT 0,
  C03 BOOLEAN DEFAULT 0,
  C04 BOOLEAN DEFAULT 0,
  C05 BOOLEAN DEFAULT 0,
  C06 BOOLEAN DEFAULT 0,
  CodigoFuncionario TEXT COLLATE NOCASE,
  D01 BOOLEAN DEFAULT 0,
  D02 BOOLEAN DEFAULT 0,
  D03 BOOLEAN DEFAULT 0,
  Username TEXT COLLATE NOCASE
);

-- First-run rows: what the start path and the jobs read before a user can enter it.
-- The administrator the code's installer keeps and resets (Instalacao0.ESVAZIAR_TABELAS_PADRAO), in the
-- administrators' category ("Administrador", as the reports name the admin), which holds every right
-- the menus ask for (EUPOSSO.EXECUTAR_PRIVILEGIOS and the menus' DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO).
INSERT INTO Tb00TiposDeUtilizadores (Numeracao, CodigoTipoUtilizador, Designacao, Excluido) VALUES (1, 'admin', 'Administrador', 0);
INSERT INTO Tb00DireitosDaCategoria (Numeracao, CodigoTipoUtilizador, CodigoDireito, CodigoDireitoDaCategoria, Excluido) VALUES
  (1, 'admin', 'admin', 'admin_admin', 0), (2, 'admin', 'ADM00', 'admin_ADM00', 0), (3, 'admin', 'GR01', 'admin_GR01', 0),
  (4, 'admin', 'GR02', 'admin_GR02', 0), (5, 'admin', 'GR03', 'admin_GR03', 0), (6, 'admin', 'GR04', 'admin_GR04', 0),
  (7, 'admin', 'GR05', 'admin_GR05', 0), (8, 'admin', 'GR06', 'admin_GR06', 0), (9, 'admin', 'RH01', 'admin_RH01', 0),
  (10, 'admin', 'TS01', 'admin_TS01', 0), (11, 'admin', 'TS02', 'admin_TS02', 0), (12, 'admin', 'VD00', 'admin_VD00', 0),
  (13, 'admin', 'VD01', 'admin_VD01', 0), (14, 'admin', 'VD02', 'admin_VD02', 0), (15, 'admin', 'VD03', 'admin_VD03', 0),
  (16, 'admin', 'VD04', 'admin_VD04', 0), (17, 'admin', 'VD05', 'admin_VD05', 0), (18, 'admin', 'VD06', 'admin_VD06', 0),
  (19, 'admin', 'VD07', 'admin_VD07', 0), (20, 'admin', 'VD08', 'admin_VD08', 0), (21, 'admin', 'VD09', 'admin_VD09', 0),
  (22, 'admin', 'VD10', 'admin_VD10', 0), (23, 'admin', 'VD11', 'admin_VD11', 0);
INSERT INTO Tb00Utilizadores (CodigoTipoUtilizador, NomeDeUsuario, PalavraPasse, NomeCompleto, Genero, Conectado, Estado, LastLoginDate, TentativasRestantes, NextUpDateDate, CaminhoDaFoto, TelefoneDoUsuario)
  VALUES ('admin', 'admin', 'admin', 'Admin', 'M', 0, '', strftime('%Y-%m-%d 00:00:00', 'now'), 0, strftime('%Y-%m-%d 00:00:00', 'now'), '', '000000000');
-- The modules (the package codes the menus ask for), as the installer leaves them: Serial 'Demo'.
-- No licence serial is made.
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'A', 'A', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'B', 'B', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'C', 'C', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'D', 'D', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'E', 'E', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
-- The company's activity until the company screen sets one: the code "0" its reset leaves
-- (ConstantesDaEmpresaParte2.zerrar_dados_da_empresa), whose name the start reads (BUSCAR_TODAS_CONSTANTES).
INSERT INTO tb100ActEncoAGT (CodigoDaActividadeEconomica, Designacao, Excluido) VALUES ('0', 'Vazio', 0);
-- The default payment form and currency the session reads (FormasDePagamentoBD.BUSCAR_NOME_DA_FORMA_PADRAO,
-- Moeda.BUSCAR_A_MOEDA_PADRAO): cash, "NU"/"Numerário", the form the sale screens fall back to, and the
-- installer's currency "AOA", the Kwanza (ModuloMoedas). Cash is paid into the till (account 'Caixa'): the sale
-- and order screens count what is handed over in cash only then, else the whole total goes on credit.
INSERT INTO tb100FormasDePgmto (Numeracao, CodigoForma, Designacao, EhPadrao, Comentario, VamosUsar, Conta, TaxaDesconto) VALUES (1, 'NU', 'Numerário', 1, '', 1, 'Caixa', 0);
INSERT INTO tb100Moedas (Numeracao, CodigoMoeda, NomeDaMoeda, TaxaDeCambio, Activo, Padrao) VALUES (1, 'AOA', 'Kwanza', '1', 1, 1);
-- The dollar, which no screen may add (Moeda.ADICIONAR) and the receipts read for their counter-value
-- (FacturinhasRELATORIO: Moeda.BUSCAR_TAXA_POR_CODIGO("USD")): inactive, at a rate of 1 until the user sets it.
INSERT INTO tb100Moedas (Numeracao, CodigoMoeda, NomeDaMoeda, TaxaDeCambio, Activo, Padrao) VALUES (2, 'USD', 'Dólar', '1', 0, 0);
-- The final consumer, client '0' "Consumidor Final", whom the sale screens sell to when no client is chosen
-- (FrmTelaDeVenda2021_FR, the rooms panel) and the installer keeps (Instalacao0); in category '0', the one
-- the category lists leave out (ClienteCategoria) and the installer keeps as standard (EhPadrao), which the
-- client's lookup joins (Cliente.BUSCAR_UM_CLIENTE_POR_CODIGO). Its texts are empty, as the lookup reads each.
INSERT INTO tb01CategoriaClientes (Numeracao, CodigoCategoriaCliente, Designacao, Comentario, Excluido, EhPadrao) VALUES (0, '0', 'Consumidor Final', '', 0, 1);
INSERT INTO tb01Clientes (Numeracao, CodigoCliente, Designacao, CodigoCategoriaCliente, Excluido, LimiteDeCredito, NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, SaldoContacorrente, DataDaPrimeiraCompra, DataDaUltimaCompra, DataRegisto, Endereco, Telefone1, Telefone2, Email, Site, Contribuinte, Comentario, CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta, NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, CanalDeNotificacao, GeneroDoCliente, TipoDeContabilidade)
  VALUES (0, '0', 'Consumidor Final', '0', 0, 0, 0, 0, 0, 0, strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '');
-- The subsidy categories the time clock's HR classes read by code when a new employee's attendance page
-- is made (Subssidio, SubssidioDetalhado, SubssidioMensalDeHorasExtras, SubssidioMensalDaFuncao).
INSERT INTO tb02CategoriasDeSubssidio VALUES (1, 'Deslocacoes', 'Deslocações', 'True', 0, 'Dia', '', 0), (2, 'HorasExtras', 'Horas extras', 'True', 0, 'Hora', '', 0), (3, 'DES', 'Deslocações', 'True', 0, 'Dia', '', 0), (4, 'HEX', 'Horas extras', 'True', 0, 'Hora', '', 0), (5, 'BOSS', 'Subsídio da função', 'True', 0, 'Mês', '', 0);
-- The standard break that each new attendance page opens for every employee (IntervalosDoFuncionario).
INSERT INTO tb02CategoriasDeIntervalo (Numeracao, CodigoCategoriaIntervalo, Designacao, TempoMinimo, TempoMaximo, EhDescontavel, Excluido, EhPadrao) VALUES (0, 'CINT00', 'Intervalo', 0, 60, 0, 0, 1);
-- The modules the menus check (LicencaControladorACC.APRESENTAR: VD sales, PS services, RH human resources).
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'VD', 'VD', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'PS', 'PS', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'RH', 'RH', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
-- The economic year the installer adds back (AnoEconomico.ADICIONAR23(Now.Year)).
INSERT INTO tb00AnoEconomico (AnoEconomico, Designacao, Padrao, Excluido) VALUES (CAST(strftime('%Y', 'now') AS INTEGER), strftime('%Y', 'now'), 1, 0);
-- The one company row the start reads (Parametros: LogotipoExclido) and the installer blanks (ZERRAR_VARIAVEIS).
INSERT INTO tb00ParametrosEmpresa (Designacao, Contribuinte, Sede, Tipo, Tamanho, Gerente, Endereco, Email, Site, Telefone1, Telefone2, CapitalSocial, Provincia, LogotipoExclido, Actividade, ComentarioRodapeDaFactura, EnderecoDoFacebook, NumeroINSS) VALUES ('', '', '', '', '', '', '', '', '', '', '', '', '', 0, '', '', '', '');
-- Every preference the code reads or writes by name; the installer's values where it sets one, else empty / 0 / False.
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('Casas', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('GERAL_TempoDeVencimentoDaFactura', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('GERAL_TempoDeVencimentoDaProforma', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('JALNEVAN_AnoDeValidacao', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('LimiteDeTentativasDeLogin', 3);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('MarketingIntervaloDeContactoAoCliente', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_HoraEntrada', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_HoraSaida', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_IdadeMaxima', 68);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_IdadeMinima', 18);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_MinutoEntrada', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_MinutoSaida', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('User_DaysToBackUp', 4);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('User_DaysToUpdatePassword', 30);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDAS_AlertaDeVencimento', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NiveisDeCategorias', 1);
-- One copy of each sale document, the least and the default the sales settings (FzConfigVendas) offer; with 0 nothing prints.
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaEncomenda', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaFactura', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaNcNd', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaNotaCobranca', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaProforma', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDoRecibo', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_QtdProdNoMenu', 100);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_QtdVendaNoMenu', 100);
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('AGT_NifConsumidorFinalFactura', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('AGT_NifConsumidorFinalSaft', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('BK_LocalSecundarioDeCopias', 'Vazio', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('BiosID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('CpuID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Geral_AR', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Geral_RC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Geral_RE', '', '');
-- The services' FR and FT print in template 01 too, the model the settings screen offers (MenataSystem's TbModelos).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_FR', 'FR01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_FT', 'FT01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_GR', 'SNE06', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_NG', 'SNG01', '');
-- A services' quote (OR) prints in the pro-forma view's template 01 (it reads the model's last two digits; empty, it throws).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_PP', 'PP01', '');
-- An FR prints in the FR template 01 on A4 and on small paper alike (the only model the settings screen offers).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_FR', 'FR01', '');
-- An FT always prints on A4 (FrmFacturaBig2023), whose model code ends in its number: template 01, "FT01".
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_FT', 'FT01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_GR', 'SNE06', '');
-- A credit note prints in template 01 as well (FrmNCView2023 reads the model's last two digits; empty, it throws).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_NC', 'NC01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_ND', '', '');
-- An order and a goods pro-forma print in the pro-forma view's template 01 (it reads the model's last two digits; empty, it throws).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_NE', 'NE01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_NG', 'SNG01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_PP', 'PP01', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_VD', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_ApelidoDaMoeda', 'AOA', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CAE', '0', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CodigoDaMoeda', 'AOA', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CodigoDoPais', 'AO', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CodigoPostal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_DesignacaoComercial', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocalPorta', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocalSenha', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocalServer', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EnderecoDetalhado', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_FormaPgmtoPadrao', 'Numerário', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_IdentificacaoDoEstabelecimento', 'Geral', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NomeDaCidade', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NomeDaMoeda', 'Kwanza', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NomeDaRua', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NumeroDaPorta', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NumeroFax', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_RegimeDoIVA', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_RegistoComercial', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_SistemaContabilistico', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_TelefoneDaEmpresa3', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('GERAL_ModoDeUsoDoJALNEVAN', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('GERAL_ObsDeFacturaProforma', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('HdID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_Email', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_EnderecoEp', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_InfoRodapeAGT', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_InfoRodapeSIGE', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_Lema', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_ModuloStartup', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_Nif', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_NomeApp', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_NomeEmpresaProdutora', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_NumCertificado', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_Tel', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_TituloMsgBoxPadrao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_TituloMsgBoxValidacao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_Versao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('JALNEVAN_VersaoDaChave', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('MacEdress', 'Vazio', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('MotherBoardID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('NaoExiste', '', '');
-- The services' pro-forma is named as the first of the names the sales settings offer (FzConfigVendas: "Pró-Forma", "Orçamento"),
-- which the services menu shows in the plural (frmMenuSoServicos23).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('NomeDaProformaDePS', 'Pró-Forma', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('NomePaisPadrao', 'Angola', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_AreaActuacao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_PrefixoFacturaNormal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_PrefixoFacturaProforma', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PcNameID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('RH_TipoDeCalaculoSalarial', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('RhModeloFolhaSalarial', '', '');
-- The FT's size, goods and services: A4, the only one the settings screen offers it (MenataSystem's TbTamanhos),
-- which it then picks and locks; left empty, the screen's size stays blank and it cannot save.
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFactura', 'A4', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaEncomenda', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaPS', 'A4', '');
-- The goods FR's size, chosen among the two the settings screen offers: A4, so the FR prints as the A4 invoice with its lines.
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaRecibo', 'A4', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaReciboPS', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoNC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoND', '', '');
-- The goods pro-forma's size: A4, one of the two its 2ª Via prints ("GRANDE" / "A4"; any other does nothing).
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoPP', 'A4', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoPPPS', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoRC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoRE', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('Tema', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TemaModeloDoPainelDeControlo', 'Painel 1', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('UUID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_FacturaOrientacao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_LadoDoPaineldaTela', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_MetCusteioPadrao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_ModeloFacturaENCO', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_PrefixoFacturaNormal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_SimplicidadeDoMenu', 'COMPLETO', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_TipoDeBarCode', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_TipoDeTela', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('VENDA_TipoDeTelaDoProduto', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('ClientePrivFE', 'Vazio', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('ClientePubFE', 'Vazio', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('EpNossaMissao', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('EpNossaVisao', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('GERAL_NotaDeGarantiaGeral', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('GERAL_NotaDeRodapeNaFactura1', 'Obrigado, Pela Preferência. Volte sempres', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('JALNEVAN_InfoBancaria', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('MinhaFE', 'Vazio', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('NossaFE', 'Vazio', '');
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('AGT_UsarSerieIntegrada', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('AGT_UsarSerieManual', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('AddDescricaoAoAddServicoNoCexto', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('AderiuNaFE', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('AindaNaoterminamoDeInstalar', 1);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('B1_UsarEscalao', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('B2_TributarSubssidioFuncao', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('B3_InssEhColectavel', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('C1_TodaVendaTemLancamento', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('CTBL_ODescontoAlteraImpIndustrial', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('ENCO_PermitirDescontoFinal', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('ENCO_PermitirDescontoInicial', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('EnderecoMacFoiRegistado', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('GERAL_EmpresaJaFoiConfigurada', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('GERAL_ImporLimCredito', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('GRL_GerirTrocoNaTelaDeVenda', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('GRL_MostrarLogoFacturaPequena', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('GRL_SistemaMultiplosCaixas', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('GRL_TesourariarContaBanco', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('Geral_NotificacoesDeRH', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('Geral_NotificacoesDeVenda', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('Geral_NotificacoesGerais', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('IgualarNifCompradorAoConsumidorFinal', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('JALNEVAN_WeAreTesting', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('MultiprocessamentoSalarialNoMes', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('OCaixaPodeFazerDescCom', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_CadaServicoTemPrecoEstatico', 1);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_MostrarValorEmDolar', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_TodasSeraoLancadaNaContabilidade', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_TodasSeraoLancadaNaTesouraria', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PodeCambiarModeloDaFacturaEmRealTime', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('RH_ControlarHorasNasPresencas', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('RH_HoraExtraAutomatica', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('RH_QualquerAssinanteRubricaLivro', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('RPG_ajustarTabelasAoEcra', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('RigorNaExecucaoDoOrcamento', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('ShowMotivoIsencaoCode', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('TSR_DetalharAntesDeLancarVenda', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('TSR_NotificarAntesDeLancarVenda', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('TSR_NotificarAposLancamentoNaTesouraria', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_MostrarComentarioDeProduto', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_PrevisualizarFactura', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_PrevisualizarFacturinha', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_TodasEncoSeraoLancadaNaTesouraria', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_TodasSeraoLancadaNaTesouraria', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_TodoPagamentoSeraLancadoNaTesouraria', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_UsarCodigoManual', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_UsarLeitorDeBarras', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_UsarLimiteMaximo', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('VENDA_UsarLimiteMinimo', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('A1_ImpostoDeSelo', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('A2_ImpostoIndustrial', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('A4_TaxaDeLucro', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('A5_INSS', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('A7_CambioDoDolar', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('A8_INSSEnpregador', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('LimiteDeCreditoDaEP', 0);
INSERT INTO tb00PreferenciasGerais (Nome, Valor) VALUES ('TaxaRetencaoNaFonte', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('Luz', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_MostrarValorPorExtenso', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_UsarBarCode', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_UsarModoSimplificado', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('Som', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('WeAreSafting', 0);
-- One copy of each services document, as the sale documents' counts (no screen writes this one; with 0 nothing prints).
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('PS_NumeroDeCopias', 1);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_AlertaVencimentoProduto', 0);
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('QuebraPrivadaPEM', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('QuebraPrivadaXML', '', '');
INSERT INTO tbConfVariaveisStringRich (Nome, Valor, Grupo) VALUES ('QuebraPublicaXML', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('Fonte', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('NomeProvinciaPadrao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_FacturaOrientacao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_ModeloDaFactura', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_TamanhoDaFactura', '', '');
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('BackUpRemotoEhManual', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('BackUpRemoto', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('FezLoginAngogestao', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('UsamosSistemaDeTurnos', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('EstamosEmContingencia', 0);
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('EstamosEmManutencao', 0);
-- The install's switches by the groups FrmMenuReset puts back (ProcuradorDePreferencias.ZERRAR_PREFERENCIAS_*):
-- 'Inicializacao' those Instalacao0.ESVAZIAR_VARIAVEIS sets off and the date of the last document
-- (ClasseGeralAGT), 'AutoActivas' the one it sets on.
UPDATE tbConfVariveisBoleanas SET Grupo = 'Inicializacao' WHERE Nome IN ('JALNEVAN_WeAreTesting', 'BackUpRemotoEhManual', 'BackUpRemoto', 'EnderecoMacFoiRegistado', 'FezLoginAngogestao', 'UsamosSistemaDeTurnos', 'EstamosEmContingencia', 'AderiuNaFE', 'GERAL_EmpresaJaFoiConfigurada', 'WeAreSafting', 'EstamosEmManutencao', 'VENDA_PrevisualizarFactura');
UPDATE tbConfVariveisBoleanas SET Grupo = 'AutoActivas' WHERE Nome = 'AindaNaoterminamoDeInstalar';
INSERT INTO tbConfVariveisDatas (Grupo, Nome, Valor) VALUES ('Inicializacao', 'LastdateDoEmitedNata', strftime('%Y-%m-%d %H:%M:%S', 'now'));
-- The installer's default country (Instalacao0.ESVAZIAR_VARIAVEIS: NomePaisPadrao "Angola", EMPRESA_CodigoDoPais "AO").
INSERT INTO Tb00Paises (CodigoPais, Designacao, Activo) VALUES ('AO', 'Angola', 1);
-- The HR settings a first run works with, at what the HR settings screen (Fz01ConfiguracoesRH) offers
-- first: a working day of 08H00 to 17H00, the fixed monthly salary ("Salário Fixo", its first pay type) and
-- sheet "Folha1", INSS collected at the worker's 3 % and the employer's 8 % (the rates IRT applies; the time
-- clock's own start value collects it), and any signer may sign the day's page of the book, so the time
-- clock's first sign-in of the day opens it.
UPDATE tbConfVariveisInteiras SET Valor = 8 WHERE Nome = 'RH_HoraEntrada';
UPDATE tbConfVariveisInteiras SET Valor = 17 WHERE Nome = 'RH_HoraSaida';
UPDATE tbConfVariaveisstring SET Valor = 'Salário Fixo' WHERE Nome = 'RH_TipoDeCalaculoSalarial';
UPDATE tbConfVariaveisstring SET Valor = 'Folha1' WHERE Nome = 'RhModeloFolhaSalarial';
UPDATE tb00PreferenciasGerais SET Valor = 3 WHERE Nome = 'A5_INSS';
UPDATE tb00PreferenciasGerais SET Valor = 8 WHERE Nome = 'A8_INSSEnpregador';
UPDATE tbConfVariveisBoleanas SET Valor = 1 WHERE Nome IN ('B3_InssEhColectavel', 'RH_QualquerAssinanteRubricaLivro');
-- The bank of an employee without a bank account (code '0', as Frm02Funcionario's "Não possui conta
-- bancária" and the default employee have it), named NENHUM so the employee form keeps it out of its bank list.
INSERT INTO tb12Bancos (Numeracao, CodigoDoBanco, Designacao, Abreviatura, Excluido, EhPadrao) VALUES (0, '0', 'Nenhum', 'Nenhum', 0, 0);
-- The category and the function '0' of an employee who has none, as the drivers' quick add
-- (Funcionario.ADICIONAR_RESUMIDAMENTE) writes him; the category lists leave code '0' out, the function is the
-- default one FuncaoFuncionario.ADICIONAR_FUNCAO_PADRAO writes (Nenhuma, 17 to 100 years); the category's day is the HR day.
INSERT INTO tb02CategoriaFuncionario (Numeracao, CodigoCategoriaFuncionario, Designacao, HorasDeTrabalhoDia, DiasDeTrabalhoPorMes, Comentario, IdadeMinima, IdadeMaxima, HoraEntradaPadrao, HoraSaidaPadrao, MinutosDeTrabalhoPadrao) VALUES (0, '0', 'Nenhuma', 8, 22, 'Sem comentário', '17', '100', 8, 17, 480);
INSERT INTO tb02FuncoesParaFuncionario (Numeracao, CodigoFuncaoFuncionario, Designacao, TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao, Comentario) VALUES (0, '0', 'Nenhuma', 0, 17, 100, 0, 'Sem comentário');
-- The public key the SAF-T generator checks the sales' signatures with (QuebraPublicaXML, read as
-- ConstantesSIGENATICAS.Chave_publicaXML): the install's own, MyNsabiYeto in MenataSystem.sql, whose private half signs them.
UPDATE tbConfVariaveisStringRich SET Valor = '<RSAKeyValue><Modulus>ooW2tWA/dShJRmhj9nFYHnpJ+kQisdPTeCrmdn5FcPTakYVIcwhui1T7DgOHbtCEH7FBZXBVmqr6sC9txpOYJY63oaoLJVC7PFpy0vdSXZrQ2wMWc3U4bVEFX605k8AU7SZ7/QlIfSWHa+EvRnoMk1qWLqpbTrGE+pi6aXZLrSc=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>' WHERE Nome = 'QuebraPublicaXML';
-- The numbering of the payment orders (OrdemDeSaque.ADICIONAR numbers them as PreGastos.ADICIONAR1 numbers its rows).
ALTER TABLE tb08OrdensDeSaque ADD COLUMN Numeracao INTEGER DEFAULT 0;
