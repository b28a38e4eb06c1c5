-- jalnevan.accdb: all business data, under <Servidor>/Dados/Bancos/ (006's ApppConfig).
-- The build turns this file into the SQLite file with `sqlite3 FILE < this file` (Databases.targets).
-- Tables and columns are those the code's SQL names on this connection; dates are DATETIME
-- ('yyyy-MM-dd HH:mm:ss' text), yes/no columns BOOLEAN (0/1), text compared without case.

CREATE TABLE AtributosADD (
  CodigoAributo TEXT COLLATE NOCASE,
  JaExiste BOOLEAN,
  LetraTipoDados TEXT COLLATE NOCASE,
  NomeAtributo TEXT COLLATE NOCASE,
  NomeTabela TEXT COLLATE NOCASE,
  TipoDeDados TEXT COLLATE NOCASE,
  TipoDeDadosDetalhe TEXT COLLATE NOCASE,
  ValorPadrao DOUBLE,
  VersaoDoAplicativo TEXT COLLATE NOCASE
);
CREATE TABLE Empresa (
  CodigoEmpresa INTEGER,
  Designacao TEXT COLLATE NOCASE,
  Tipo TEXT COLLATE NOCASE,
  Tamanho TEXT COLLATE NOCASE,
  CapitalSocial TEXT COLLATE NOCASE,
  NumeroContribuinte TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  UsarUsuarioAdmin BOOLEAN,
  SenhaDoAdmin TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE
);
CREATE TABLE Hospedaria_CategoriaQuartos (
  Numeracao INTEGER
);
CREATE TABLE Hospedaria_Hospedes (
  BI TEXT COLLATE NOCASE,
  CodigoCategoriaHospede TEXT COLLATE NOCASE,
  CodigoHospede TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  DataEntrada DATETIME,
  DataSaida DATETIME,
  HoraEntrada INTEGER,
  HoraSaida INTEGER,
  MinutoEntrada INTEGER,
  MinutoSaida INTEGER,
  Nome TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE
);
CREATE TABLE PGC_Imobilizados (
  CodigoEmpresa INTEGER,
  CodigoImobilizado TEXT COLLATE NOCASE
);
CREATE TABLE Preferencias (
  TamanhoDaFactura TEXT COLLATE NOCASE,
  ModeloDaFactura TEXT COLLATE NOCASE,
  NumeroDeCopias INTEGER,
  PrevisualizarPrimeiro BOOLEAN,
  MostrarValorPorExtenso BOOLEAN,
  MostrarValorEmDolar BOOLEAN,
  TempoDeAlertaDeVencimento INTEGER,
  UsarLimiteMaximoNosProdutos BOOLEAN,
  TextoDaNotaDeGarrantia TEXT COLLATE NOCASE
);
CREATE TABLE tb00AnoEconomico (
  AnoEconomico INTEGER,
  Designacao TEXT COLLATE NOCASE,
  Padrao BOOLEAN,
  Excluido BOOLEAN
);
CREATE TABLE tb00CategoriasGastos (
  Numeracao INTEGER,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN,
  Classe INTEGER,
  Conta INTEGER,
  SubContaPai TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  CodigoClasseGasto TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE Tb00Cidades (
  CodigoCidade TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb00ClasseGastos (
  Numeracao INTEGER,
  CodigoClasseGasto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  Ehpadrao BOOLEAN,
  Excluido BOOLEAN,
  Classe INTEGER,
  Conta INTEGER,
  SubContaPai TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Cores (
  Codigo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Direitos (
  Numeracao INTEGER,
  CodigoDireito TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  CodigoModulo TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE Tb00DireitosDaCategoria (
  Numeracao INTEGER,
  CodigoTipoUtilizador TEXT COLLATE NOCASE,
  CodigoDireito TEXT COLLATE NOCASE,
  CodigoDireitoDaCategoria TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb00EstaticaProdutosAmostra (
  Numeracao INTEGER,
  CodigoProduto TEXT COLLATE NOCASE,
  NomeProduto TEXT COLLATE NOCASE,
  DescricaoProduto TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb00EstaticaValores (
  Numeracao INTEGER,
  CodigoValor TEXT COLLATE NOCASE,
  NomeValor TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  Excluido BOOLEAN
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
  Numeracao INTEGER,
  CodigoModulo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE Tb00Municipios (
  CodigoMunicipio TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhCapital BOOLEAN,
  Excluido BOOLEAN,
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
  LogotipoExclido BOOLEAN,
  Actividade TEXT COLLATE NOCASE,
  ComentarioRodapeDaFactura TEXT COLLATE NOCASE,
  EnderecoDoFacebook TEXT COLLATE NOCASE,
  NumeroINSS TEXT COLLATE NOCASE
);
CREATE TABLE tb00PreferenciasGerais (
  Nome TEXT COLLATE NOCASE,
  Valor DOUBLE,
  Obs TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE
);
CREATE TABLE Tb00Provincias (
  CodigoPais TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhCapital BOOLEAN
);
CREATE TABLE tb00Registos (
  CodigoDoModulo TEXT COLLATE NOCASE,
  DataInstalacao DATETIME,
  DataRegisto DATETIME,
  DataUltimaActualizacao DATETIME,
  EstadoDeActividade BOOLEAN,
  LastKeyTime TEXT COLLATE NOCASE,
  NomeDoComputador TEXT COLLATE NOCASE,
  NomeDoModulo TEXT COLLATE NOCASE,
  ParceiroKey TEXT COLLATE NOCASE,
  Serial TEXT COLLATE NOCASE
);
CREATE TABLE Tb00TiposDeUtilizadores (
  Numeracao INTEGER,
  CodigoTipoUtilizador TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE Tb00Utilizadores (
  CodigoTipoUtilizador TEXT COLLATE NOCASE,
  NomeDeUsuario TEXT COLLATE NOCASE,
  PalavraPasse TEXT COLLATE NOCASE,
  NomeCompleto TEXT COLLATE NOCASE,
  Genero TEXT COLLATE NOCASE,
  Conectado BOOLEAN,
  Estado TEXT COLLATE NOCASE,
  LastLoginDate DATETIME,
  TentativasRestantes INTEGER,
  NextUpDateDate DATETIME,
  CaminhoDaFoto TEXT COLLATE NOCASE,
  TelefoneDoUsuario TEXT COLLATE NOCASE
);
CREATE TABLE tb011CategoriaServicos (
  Numeracao INTEGER,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb011DetalheMateriaisUsados (
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  DescontoUnitario DOUBLE,
  CMV DOUBLE,
  DescontoComercial DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE
);
CREATE TABLE tb011DetalheMateriaisUsadosProf (
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  DescontoUnitario DOUBLE,
  CMV DOUBLE,
  DescontoComercial DOUBLE,
  ImpostoDeConsumo DOUBLE,
  NomeDoServico TEXT COLLATE NOCASE,
  TaxaDoImpostoDeConsumo DOUBLE
);
CREATE TABLE tb011DetalheServicosRealizados (
  Numeracao INTEGER,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE,
  DataRegistoDiario DATETIME,
  DesignacaoDoServico TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TempoDeGarantia INTEGER,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN,
  UsadoNaNc BOOLEAN,
  TaxaDoDesconto TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  Caracteristica1 TEXT COLLATE NOCASE,
  CaracteristicasXML1 TEXT COLLATE NOCASE,
  DetalhesDetalhadosXML TEXT COLLATE NOCASE,
  TaxaRetencao DOUBLE,
  ValorUnitarioRetencao DOUBLE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  CodigoPecaMecanica TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  DescontoUnitario DOUBLE
);
CREATE TABLE tb011DetalheServicosRealizadosProf (
  Numeracao INTEGER,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE,
  DataRegistoDiario DATETIME,
  DesignacaoDoServico TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TempoDeGarantia INTEGER,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN,
  UsadoNaNc BOOLEAN,
  TaxaDoDesconto TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  Caracteristica1 TEXT COLLATE NOCASE,
  CaracteristicasXML1 TEXT COLLATE NOCASE,
  DetalhesDetalhadosXML TEXT COLLATE NOCASE,
  TaxaRetencao DOUBLE,
  ValorUnitarioRetencao DOUBLE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  CodigoPecaMecanica TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  DescontoUnitario DOUBLE
);
CREATE TABLE tb011MateriaisPS (
  Numeracao INTEGER,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  CadigoCategoriaMaterialPS TEXT COLLATE NOCASE,
  EhNosso BOOLEAN,
  PrecoDeVenda DOUBLE,
  EstoqueActual INTEGER
);
CREATE TABLE tb011RetencoesNaFonte (
  Numeracao INTEGER,
  CodigoCategoriaIpu TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TaxaIPU DOUBLE,
  Activo BOOLEAN,
  Padrao BOOLEAN,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE
);
CREATE TABLE tb011Servicos (
  Numeracao INTEGER,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  QuantidadeGrossista DOUBLE,
  PrecoDeVenda TEXT COLLATE NOCASE,
  ValeIVA BOOLEAN,
  ValePrecoFixo BOOLEAN,
  PrecoFixoDeCompra TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  EmPromocao BOOLEAN,
  DescontoDePromocao TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  CodigoDoImpostoAGT TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  TaxaDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImpostoAGT TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DesignacaoDoMotivo TEXT COLLATE NOCASE,
  TempoDeGarantia INTEGER,
  Excluido BOOLEAN,
  Comentario TEXT COLLATE NOCASE,
  CodigoBasePartida TEXT COLLATE NOCASE,
  CodigoBaseChegada TEXT COLLATE NOCASE,
  CodigoTipoRetencao TEXT COLLATE NOCASE,
  PossuiRetencaoNaFonte TEXT COLLATE NOCASE,
  TaxaRetencaoNaFonte DOUBLE,
  NomeRetencaoNaFonte TEXT COLLATE NOCASE,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE
);
CREATE TABLE tb011VendasServicos (
  Numeracao INTEGER,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  DescontoComercial DOUBLE,
  DescontoFinanceiro DOUBLE,
  AnoEconomico INTEGER,
  ValorLiquidoEntregue DOUBLE,
  TaxaJuros DOUBLE,
  NumeroDePrestacoes INTEGER,
  Confirmada BOOLEAN,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE,
  Hora INTEGER,
  Minuto INTEGER,
  MaoDeObra DOUBLE,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  ComentarioZona1 TEXT COLLATE NOCASE,
  ComentarioZona2 TEXT COLLATE NOCASE,
  ComentarioZona3 TEXT COLLATE NOCASE,
  ComentarioZona4 TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE,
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
  CodigoMoeda TEXT COLLATE NOCASE,
  TaxaDeCambio DOUBLE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  CaeNata TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoTipoProjecto TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE,
  CodigoDaPreFactura TEXT COLLATE NOCASE,
  CodigoDaPreFacturaAGT TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN,
  ValorRetencaoNaFonte DOUBLE,
  Anulada BOOLEAN,
  CodigoDaFacturaProFormaMae TEXT COLLATE NOCASE,
  CodigoDaFacturaProFormaMaeAGT TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  ComentarioZona TEXT COLLATE NOCASE,
  Desconto DOUBLE,
  Efectivado TEXT COLLATE NOCASE,
  ValorTributaval DOUBLE
);
CREATE TABLE tb011VendasServicosProf (
  Numeracao INTEGER,
  CodigoVendaServico TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  DescontoComercial DOUBLE,
  DescontoFinanceiro DOUBLE,
  AnoEconomico INTEGER,
  ValorLiquidoEntregue DOUBLE,
  TaxaJuros DOUBLE,
  NumeroDePrestacoes INTEGER,
  Confirmada BOOLEAN,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE,
  Hora INTEGER,
  Minuto INTEGER,
  MaoDeObra DOUBLE,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  ComentarioZona1 TEXT COLLATE NOCASE,
  ComentarioZona2 TEXT COLLATE NOCASE,
  ComentarioZona3 TEXT COLLATE NOCASE,
  ComentarioZona4 TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE,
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
  CodigoMoeda TEXT COLLATE NOCASE,
  TaxaDeCambio DOUBLE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  CodigoActividadeEconomicaAGT TEXT COLLATE NOCASE,
  CaeNata TEXT COLLATE NOCASE,
  LocalDeEntregaDosprodutos TEXT COLLATE NOCASE,
  EstadoDeRectificacaoPorNC TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoTipoProjecto TEXT COLLATE NOCASE,
  CodigoProjecto TEXT COLLATE NOCASE,
  CodigoDaPreFactura TEXT COLLATE NOCASE,
  CodigoDaPreFacturaAGT TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN,
  ValorRetencaoNaFonte DOUBLE,
  Anulada BOOLEAN,
  CodigoDaFacturaProFormaMae TEXT COLLATE NOCASE,
  CodigoDaFacturaProFormaMaeAGT TEXT COLLATE NOCASE,
  ComentarioZona TEXT COLLATE NOCASE,
  ValorTributaval DOUBLE
);
CREATE TABLE tb01CategoriaClientes (
  Numeracao INTEGER,
  CodigoCategoriaCliente TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  EhPadrao BOOLEAN
);
CREATE TABLE tb01CategoriaFornecedores (
  Numeracao INTEGER,
  CodigoCategoriaFornecedor TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  EhPadrao BOOLEAN
);
CREATE TABLE tb01Clientes (
  Numeracao INTEGER,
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
  Excluido BOOLEAN,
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
  NumeroComprasDeProduto INTEGER,
  NumeroComprasDeServicos INTEGER,
  VolumeDeCompras TEXT COLLATE NOCASE,
  DataDaPrimeiraCompra DATETIME,
  DataDaUltimaCompra DATETIME,
  SaldoContacorrente DOUBLE,
  CanalDeNotificacao TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  GeneroDoCliente TEXT COLLATE NOCASE,
  TipoDeContabilidade TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  Fotografia BLOB,
  Telefone TEXT COLLATE NOCASE
);
CREATE TABLE tb01ClientesDividas (
  Numeracao INTEGER,
  AnoEconomico INTEGER,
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
  Numeracao INTEGER,
  CodigoEnderecoCliente TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoPais TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  NomeCidade TEXT COLLATE NOCASE,
  NomeDaRua TEXT COLLATE NOCASE,
  NumeroDaPorta TEXT COLLATE NOCASE,
  CodigoPostal TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Padrao BOOLEAN,
  EnderecoXML TEXT COLLATE NOCASE,
  PontoDeReferencia TEXT COLLATE NOCASE
);
CREATE TABLE tb01EnderecosDeFornecedores (
  Numeracao INTEGER,
  CodigoEnderecoFornecedor TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  CodigoPais TEXT COLLATE NOCASE,
  CodigoProvincia TEXT COLLATE NOCASE,
  NomeCidade TEXT COLLATE NOCASE,
  NomeDaRua TEXT COLLATE NOCASE,
  NumeroDaPorta TEXT COLLATE NOCASE,
  CodigoPostal TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Padrao BOOLEAN,
  EnderecoXML TEXT COLLATE NOCASE,
  PontoDeReferencia TEXT COLLATE NOCASE
);
CREATE TABLE tb01Fornecedores (
  Numeracao INTEGER,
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
  Excluido BOOLEAN,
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
  NumeroComprasDeProduto INTEGER,
  NumeroComprasDeServicos INTEGER,
  VolumeDeCompras TEXT COLLATE NOCASE,
  DataDaPrimeiraCompra DATETIME,
  DataDaUltimaCompra DATETIME,
  SaldoContacorrente DOUBLE,
  CanalDeNotificacao TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  GeneroDoFornecedor TEXT COLLATE NOCASE,
  TipoDeContabilidade TEXT COLLATE NOCASE,
  CodigoCategoriaCliente TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  Fotografia BLOB
);
CREATE TABLE tb01MovimentosDoCliente (
  Numeracao INTEGER,
  CodigoMovimento TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  TipoEntidade TEXT COLLATE NOCASE,
  TipoMovimento TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorMovimento DOUBLE,
  DataRegistoDiario DATETIME,
  DataHoraRegisto DATETIME,
  NomeDeUsuario TEXT COLLATE NOCASE,
  SaldoInicial DOUBLE,
  SaldoFinal DOUBLE,
  CodigoDoDocumento TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Padrao BOOLEAN,
  EsteRegistoEhFiscal BOOLEAN,
  ValorDebito DOUBLE,
  ValorCredito DOUBLE,
  SaldoDoMovimento DOUBLE,
  FoiAnulado BOOLEAN,
  MotivoDaAnulacao TEXT COLLATE NOCASE
);
CREATE TABLE tb01RelacionamentosCliente (
  Numeracao INTEGER,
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
  Numeracao INTEGER,
  CodigoPaginaLivro TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  Assinatura TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  HoraEntrada INTEGER,
  MinutoEntrada INTEGER,
  HoraSaida INTEGER,
  MinutoSaida INTEGER,
  UsernameDoAssinante TEXT COLLATE NOCASE,
  AssinouNaEntrada BOOLEAN,
  AssinouNaSaida BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DescricaoDaFalta TEXT COLLATE NOCASE,
  JustificacaoSolicitada BOOLEAN,
  JustificacaoSolicitadaDescricao TEXT COLLATE NOCASE,
  JustificacaoSolicitadaData DATETIME,
  JustificacaoAtendidaAvalDoDa BOOLEAN,
  JustificacaoAtendidaAvalDoDaDescricao TEXT COLLATE NOCASE,
  JustificacaoAtendidaAvalDoDaData DATETIME,
  JustificacaoAtendidaAvalDoDg BOOLEAN,
  JustificacaoAtendidaAvalDoDgDescricao TEXT COLLATE NOCASE,
  JustificacaoAtendidaAvalDoDgData DATETIME,
  NumeroDoDespachoDejustificacaoDg TEXT COLLATE NOCASE,
  DataHoraEntrada DATETIME,
  DataHoraSaida DATETIME,
  MinutosTrabalhados DOUBLE,
  MinutosDisperdicados DOUBLE,
  MinutosDeTrabalhoPadrao DOUBLE,
  MinutosHorasExtra INTEGER,
  HoraEntradaPadrao DOUBLE,
  MinutoEntradapadrao DOUBLE,
  HoraSaidaPadrao DOUBLE,
  MinutoSaidaPadrao DOUBLE,
  Minutospermanencia INTEGER,
  MinutosDePreTarazo INTEGER,
  MinutosDePosAtrazo INTEGER,
  MinutosDeAtrazoTotal INTEGER,
  MinutosIntervaloTotal INTEGER,
  MinutosintervaloDescontavel INTEGER,
  MinutosIntervaloNaoDescontavel INTEGER,
  MinutosExtraAutomatico INTEGER,
  MinutosExtramanual INTEGER,
  ComentarioJustificacao TEXT COLLATE NOCASE,
  FaltaJustificada BOOLEAN
);
CREATE TABLE tb02Candidatos (
  Numeracao INTEGER,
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
  Escalao INTEGER,
  Excluido BOOLEAN
);
CREATE TABLE tb02CategoriaDeslocacoes (
  Numeracao INTEGER,
  CodigoCategoriaDeslocacao TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Valor DOUBLE,
  Excluido BOOLEAN
);
CREATE TABLE tb02CategoriaFuncionario (
  Numeracao INTEGER,
  CodigoCategoriaFuncionario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TempoMinimoExperiencia INTEGER,
  SalarioHoraEscalao1 DOUBLE,
  SalarioHoraEscalao2 DOUBLE,
  SalarioHoraEscalao3 DOUBLE,
  SalarioHoraEscalao4 DOUBLE,
  HorasDeTrabalhoDia INTEGER,
  DiasDeTrabalhoPorMes INTEGER,
  Comentario TEXT COLLATE NOCASE,
  TaxaDaHoraExtra DOUBLE,
  IdadeMinima TEXT COLLATE NOCASE,
  IdadeMaxima TEXT COLLATE NOCASE,
  HoraEntradaPadrao INTEGER,
  MinutoEntrdaPadrao INTEGER,
  HoraSaidaPadrao INTEGER,
  MinutoSaidaPadrao INTEGER,
  MinutosDeTrabalhoPadrao INTEGER,
  CodigoEmpresa INTEGER,
  Excluido BOOLEAN,
  SalarioHoraEscalao DOUBLE
);
CREATE TABLE tb02CategoriasDeIntervalo (
  Numeracao INTEGER,
  CodigoCategoriaIntervalo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TempoMinimo INTEGER,
  TempoMaximo INTEGER,
  EhDescontavel BOOLEAN,
  Excluido INTEGER,
  EhPadrao INTEGER
);
CREATE TABLE tb02CategoriasDeSubssidio (
  Numeracao INTEGER,
  CodigoCategoriaSubssidio TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Impostavel TEXT COLLATE NOCASE,
  ValorMinimo DOUBLE,
  UnidadeDeTempo TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb02Departamentos (
  Numeracao INTEGER,
  CodigoDepartamento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  ArtigoParaCabecalho TEXT COLLATE NOCASE,
  NomeDepartamentoParaCabecalho TEXT COLLATE NOCASE,
  LocalDoClienteParaCabecalho TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Tempo TEXT COLLATE NOCASE
);
CREATE TABLE tb02Deslocacoes (
  Numeracao INTEGER,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoDeslocacao TEXT COLLATE NOCASE,
  DataTrabalho DATETIME,
  DataRegisto DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Quantidade INTEGER,
  CodigoCategoriaDeslocacao TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02DocumentosRhEmitidos (
  Numeracao INTEGER,
  CodigoDocumentoRH TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoTipoDocumentoRH TEXT COLLATE NOCASE,
  Efeito TEXT COLLATE NOCASE,
  NumeroOrdem INTEGER,
  AnoEconomico INTEGER,
  Excluido BOOLEAN,
  CodigoFuncaoFuncionario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  SubssidioMensalDaFuncao DOUBLE
);
CREATE TABLE tb02Ferias (
  Numeracao INTEGER,
  CodigoFeria TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  DataInicio DATETIME,
  DataFim DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Suspensa BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02Funcionarios (
  Numeracao INTEGER,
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
  Escalao INTEGER,
  Morada TEXT COLLATE NOCASE,
  Telefone TEXT COLLATE NOCASE,
  Email TEXT COLLATE NOCASE,
  EstadoSalarial TEXT COLLATE NOCASE,
  Nacionalidade TEXT COLLATE NOCASE,
  CodigoDoBanco TEXT COLLATE NOCASE,
  NumeroDeConta TEXT COLLATE NOCASE,
  Ibam TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  CodigoDeAssinatura TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoFuncionarioMesmo TEXT COLLATE NOCASE,
  CodigoEmpresa TEXT COLLATE NOCASE,
  Fotografia BLOB
);
CREATE TABLE tb02FuncoesParaFuncionario (
  Numeracao INTEGER,
  CodigoFuncaoFuncionario TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TempoMinimoDeTrabalho INTEGER,
  IdadeMinima INTEGER,
  IdadeMaxima INTEGER,
  SubssidioMensalDaFuncao DOUBLE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb02HorasExtras (
  Numeracao INTEGER,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoHoraExtra TEXT COLLATE NOCASE,
  DataTrabalho DATETIME,
  DataRegisto DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Quantidade INTEGER,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02IntervalosDoFuncionario (
  AbriuIntervalo BOOLEAN,
  CodigoCategoriaIntervalo TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoIntervaloDoFuncionario TEXT COLLATE NOCASE,
  CodigoPaginaLivro TEXT COLLATE NOCASE,
  DataHoraFim DATETIME,
  DataHoraInicio DATETIME,
  DataRegisto DATETIME,
  DescricaoFinal TEXT COLLATE NOCASE,
  DescricaoInicial TEXT COLLATE NOCASE,
  EhDescontavel BOOLEAN,
  Excluido BOOLEAN,
  FechouIntervalo BOOLEAN,
  Numeracao INTEGER,
  TempoDecorrido INTEGER,
  TempoMaximo INTEGER,
  TempoMinimo INTEGER
);
CREATE TABLE tb02MembrosDaFolhaSalarial (
  Numeracao INTEGER,
  CodigoProcSalarial TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  SalarioHora DOUBLE,
  SalarioDia DOUBLE,
  SalarioBase DOUBLE,
  TotalFaltas DOUBLE,
  TotalFaltasJustificadas DOUBLE,
  TotalFaltasInjustificadas DOUBLE,
  HorasTrabalhadas INTEGER,
  TaxaHoraExtra DOUBLE,
  TotalHorasExtras DOUBLE,
  OutrosDescontos TEXT COLLATE NOCASE,
  SubssidioDaFuncao TEXT COLLATE NOCASE,
  OutrosAumentos TEXT COLLATE NOCASE,
  SalarioLiquido DOUBLE,
  ValorIRT DOUBLE,
  ValorInssFuncionario DOUBLE,
  ValorInssEmpresa DOUBLE,
  NomeFuncionario TEXT COLLATE NOCASE,
  NomeFuncao TEXT COLLATE NOCASE,
  NomeCategoria TEXT COLLATE NOCASE,
  CodigoBanco TEXT COLLATE NOCASE,
  ApelidoBanco TEXT COLLATE NOCASE,
  NomeBanco TEXT COLLATE NOCASE,
  NumeroDeConta TEXT COLLATE NOCASE,
  Ibam TEXT COLLATE NOCASE,
  DescontoPorFaltas DOUBLE,
  DiasPorMes DOUBLE,
  SubssidioDescontavel TEXT COLLATE NOCASE,
  SubssidiosNaoDescontavel TEXT COLLATE NOCASE,
  MateriaColectavel TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Genero TEXT COLLATE NOCASE,
  MinutosTrabalhados DOUBLE,
  MinutosDisperdicados DOUBLE,
  MinutosDeTrabalhoPadrao DOUBLE,
  SalarioBasePadrao DOUBLE,
  SalarioAntecipado DOUBLE,
  SubssidioExtraordinario TEXT COLLATE NOCASE
);
CREATE TABLE tb02PaginaLivroDePontos (
  Numeracao INTEGER,
  CodigoPaginaLivro TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb02ProcessamentoDeSalarios (
  Numeracao INTEGER,
  CodigoProcessamentoSalarialBruto TEXT COLLATE NOCASE,
  AnoEconomico INTEGER,
  Mes INTEGER,
  DataProcessamento DATETIME,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  SalarioLiquido DOUBLE,
  INSS11 DOUBLE,
  IRT DOUBLE,
  FoiAnulado BOOLEAN
);
CREATE TABLE tb02ProcessamentoSalarial (
  Numeracao INTEGER,
  CodigoProcSalarial TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  CodigoMes INTEGER,
  Historico TEXT COLLATE NOCASE,
  ValorTotalProcessado DOUBLE,
  TotalFuncionarios DOUBLE,
  Confirmado BOOLEAN,
  JaFoiPago BOOLEAN,
  Estado TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Descricao TEXT COLLATE NOCASE,
  LancadoNaTesouraria BOOLEAN,
  LancadoNaContabilidade BOOLEAN,
  TotalCusto DOUBLE,
  TotalINSS DOUBLE,
  TotalIRT DOUBLE,
  TotalSalarioBase DOUBLE,
  TotalSalarioLiquido DOUBLE
);
CREATE TABLE tb02ProcessamentoSalarialBruto (
  AnoEconomico INTEGER,
  CodigoProcessamentoSalarialBruto TEXT COLLATE NOCASE,
  Mes INTEGER
);
CREATE TABLE tb02ProcessamentoSalarialPessoal (
  Numeracao INTEGER,
  CodigoProcessamentoSalarialBruto TEXT COLLATE NOCASE,
  CodigoProcessamentoSalarialPessoal TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  DataProcessamento DATETIME,
  Username TEXT COLLATE NOCASE
);
CREATE TABLE tb02Subssidios (
  Numeracao INTEGER,
  CodigoCategoriaSubssidio TEXT COLLATE NOCASE,
  CodigoSubssidio TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  Valor DOUBLE,
  Observacao TEXT COLLATE NOCASE
);
CREATE TABLE tb02TabelaDeIRT (
  CodigoImposto INTEGER,
  Minimo DOUBLE,
  Maximo DOUBLE,
  ParcelaFixa DOUBLE,
  Taxa DOUBLE,
  Excesso DOUBLE
);
CREATE TABLE tb03CategoriaProdutos (
  Numeracao INTEGER,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN,
  Excluido BOOLEAN,
  CodigoSuperCategoriaProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb03ContraVendasMercadoria (
  Numeracao INTEGER,
  CodigoContraVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE,
  ValorTributaval DOUBLE,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  DescontoComercial DOUBLE,
  DescontoFinanceiro DOUBLE,
  AnoEconomico INTEGER,
  ValorLiquidoEntregue DOUBLE,
  TaxaJuros DOUBLE,
  NumeroDePrestacoes INTEGER,
  Confirmada BOOLEAN,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE,
  Hora INTEGER,
  Minuto INTEGER,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE,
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
  CodigoMoeda TEXT COLLATE NOCASE,
  TaxaDeCambio DOUBLE,
  AcordosXML TEXT COLLATE NOCASE,
  CodigoVendaOrigem TEXT COLLATE NOCASE,
  CodigoVendaOrigemAGT TEXT COLLATE NOCASE,
  MotivoDaEmissao TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  TipoDeNota TEXT COLLATE NOCASE,
  DataDocumentoOrigem DATETIME,
  VendaPadrao BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE
);
CREATE TABLE tb03DetalheContraVendaMercadorias (
  Numeracao INTEGER,
  CodigoItemContraVenda TEXT COLLATE NOCASE,
  CodigoContraVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  CodigoVendaOrigem TEXT COLLATE NOCASE,
  TaxaDoDesconto DOUBLE
);
CREATE TABLE tb03DetalheEncomendas (
  Numeracao INTEGER,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN,
  TaxaDoDesconto DOUBLE,
  CorDoArtigo TEXT COLLATE NOCASE,
  ObservacaoEstadoDoArtigo TEXT COLLATE NOCASE,
  ObservacaoPedidoDoCliente TEXT COLLATE NOCASE,
  DataHoraParaRecepcao DATETIME,
  CodigoEncomenda TEXT COLLATE NOCASE,
  CodigoItemEncomenda TEXT COLLATE NOCASE,
  QuantidadeEfectivada DOUBLE,
  UsadoNaNc BOOLEAN
);
CREATE TABLE tb03DetalheLoteadoDoItemDeEncomenda (
  CodigoItemEncomenda TEXT COLLATE NOCASE,
  CodigoLote TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE,
  Quantidade DOUBLE
);
CREATE TABLE tb03DetalheLoteadoDoItemDeVenda (
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoLote TEXT COLLATE NOCASE,
  Quantidade INTEGER,
  PrecoCompra DOUBLE,
  CodigoProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb03DetalheLoteadoDoItemDeVendaas (
  CodigoLote TEXT COLLATE NOCASE
);
CREATE TABLE tb03DetalheVendaMercadorias (
  Numeracao INTEGER,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade DOUBLE,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN,
  TaxaDoDesconto DOUBLE,
  TaxaRetencao DOUBLE,
  ValorUnitarioRetencao DOUBLE,
  NomeRetencao TEXT COLLATE NOCASE,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE,
  CodigoTipoRetencao TEXT COLLATE NOCASE,
  CodigoEncomenda TEXT COLLATE NOCASE,
  QuantidadeEfectivada DOUBLE,
  UsadoNaNc BOOLEAN
);
CREATE TABLE tb03DetalheVendaMercadoriasProf (
  Numeracao INTEGER,
  CodigoItemVenda TEXT COLLATE NOCASE,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  TaxaDoImpostoDeConsumo DOUBLE,
  DataRegistoDiario DATETIME,
  DesignacaoDoProduto TEXT COLLATE NOCASE,
  ValorDesconto DOUBLE,
  NomeUnidadeProduto TEXT COLLATE NOCASE,
  MotivoDaIsensao TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TempoDeGarantia TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  MarcadoParaNc BOOLEAN,
  TaxaDoDesconto DOUBLE,
  UsadoNaNc BOOLEAN
);
CREATE TABLE tb03DetalheVendaMercadoriasProForma (
  CodigoVenda TEXT COLLATE NOCASE,
  NomeDoProduto TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  ImpostoDeConsumo INTEGER
);
CREATE TABLE tb03Encomendas (
  Numeracao INTEGER,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE,
  ValorTributaval DOUBLE,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  DescontoComercial DOUBLE,
  DescontoFinanceiro DOUBLE,
  AnoEconomico INTEGER,
  ValorLiquidoEntregue DOUBLE,
  TaxaJuros DOUBLE,
  NumeroDePrestacoes INTEGER,
  Confirmada BOOLEAN,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE,
  Hora INTEGER,
  Minuto INTEGER,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE,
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
  VendaPadrao BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  FoiEfectivada BOOLEAN,
  CodigoFacturaAGT TEXT COLLATE NOCASE,
  CodigoFacturaSige TEXT COLLATE NOCASE,
  Aux1 TEXT COLLATE NOCASE,
  Aux2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN,
  AdiantadoNaCaixa TEXT COLLATE NOCASE,
  AdiantadoNoBanco TEXT COLLATE NOCASE,
  AdiantadoNoCliente TEXT COLLATE NOCASE,
  Anulada BOOLEAN,
  CodigoDaVenda TEXT COLLATE NOCASE,
  CodigoMoeda TEXT COLLATE NOCASE,
  ConcluidoNaCaixa TEXT COLLATE NOCASE,
  ConcluidoNoBanco TEXT COLLATE NOCASE,
  ConcluidoNoCliente TEXT COLLATE NOCASE,
  DataEntragaPrevista DATETIME,
  DataEntregaPrevista DATETIME,
  DataEntregaReal DATETIME,
  Desconto DOUBLE,
  FoiRectificada BOOLEAN,
  JaEhVenda BOOLEAN,
  ModalidadedePagamento TEXT COLLATE NOCASE,
  TaxaDeCambio DOUBLE,
  ValorEncomenda DOUBLE,
  ValorEntregueNoAdiantamento DOUBLE
);
CREATE TABLE tb03Inventarios (
  Numeracao INTEGER,
  CodigoInventario TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  CodigoMes INTEGER,
  Historico TEXT COLLATE NOCASE,
  TotalDeProdutos DOUBLE,
  TotalDeErros DOUBLE,
  Confirmado BOOLEAN,
  TaxaDeExecussao DOUBLE
);
CREATE TABLE tb03LoteHistorico (
  Numeracao INTEGER,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoOperacao TEXT COLLATE NOCASE,
  ExistenciaAnterior INTEGER,
  Descontado INTEGER,
  ExistenciaActual INTEGER,
  DataDesconto DATETIME,
  Username TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  EhBaixa BOOLEAN,
  DataeHora DATETIME,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb03LoteHistoricoSUPER (
  Numeracao INTEGER,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoOperacao TEXT COLLATE NOCASE,
  ExistenciaAnterior INTEGER,
  Descontado INTEGER,
  ExistenciaActual INTEGER,
  DataDesconto DATETIME,
  Username TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  EhBaixa BOOLEAN,
  DataeHora DATETIME,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb03LoteProdutos (
  Numeracao INTEGER,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoCompraUnitario DOUBLE,
  DataExpiracao DATETIME,
  Username TEXT COLLATE NOCASE,
  QuantidadeInicial INTEGER,
  Existencia INTEGER,
  Historico TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  LotePadrao TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NomeLote TEXT COLLATE NOCASE,
  DataCompra DATETIME,
  PrecoCompraTotal DOUBLE,
  CustoAdicionalTotal DOUBLE,
  CustoAdicionalUnitario DOUBLE,
  NumeroDaFactura TEXT COLLATE NOCASE,
  CustosGeraisTotal TEXT COLLATE NOCASE,
  CustosDeArmazemTotal DOUBLE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DataRegistoStockDiario DATETIME,
  LetraDoLote TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE
);
CREATE TABLE tb03LoteProdutosSUPER (
  Numeracao INTEGER,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  PrecoCompraUnitario TEXT COLLATE NOCASE,
  DataExpiracao DATETIME,
  Username TEXT COLLATE NOCASE,
  QuantidadeInicial INTEGER,
  Existencia INTEGER,
  Historico TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  LotePadrao TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NomeLote TEXT COLLATE NOCASE,
  DataCompra DATETIME,
  PrecoCompraTotal DOUBLE,
  CustoAdicionalTotal DOUBLE,
  CustoAdicionalUnitario DOUBLE,
  NumeroDaFactura TEXT COLLATE NOCASE,
  CustosGeraisTotal TEXT COLLATE NOCASE,
  CustosDeArmazemTotal DOUBLE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  LetraDoLote TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE
);
CREATE TABLE tb03MicroCategoriaProdutos (
  Numeracao INTEGER,
  CodigoMicroCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN,
  Excluido BOOLEAN,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN
);
CREATE TABLE tb03OutrosCustosDeUmLote (
  Numeracao INTEGER,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoCustoDoLote TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade INTEGER,
  Desconto DOUBLE,
  CodigoDeContas TEXT COLLATE NOCASE,
  NumeroDaFacturaDeCompra TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb03OutrosCustosDeUmLoteSUPER (
  Numeracao TEXT COLLATE NOCASE,
  CodigoLote TEXT COLLATE NOCASE,
  CodigoCustoDoLote TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  PrecoUnitario DOUBLE,
  Quantidade DOUBLE,
  Desconto DOUBLE,
  CodigoDeContas TEXT COLLATE NOCASE,
  NumeroDaFacturaDeCompra TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb03Produtos (
  Numeracao INTEGER,
  CodigoMicroCategoriaProduto TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoUnidadeProduto TEXT COLLATE NOCASE,
  QuantidadeGrossista INTEGER,
  StockMinimo INTEGER,
  StockMaximo INTEGER,
  Comentario TEXT COLLATE NOCASE,
  PrecoDeVenda DOUBLE,
  LimitePreventivo INTEGER,
  CodigoDeBarras TEXT COLLATE NOCASE,
  MetodoCusteio TEXT COLLATE NOCASE,
  CriterioDoPreco TEXT COLLATE NOCASE,
  CodigoCriterioDoPreco TEXT COLLATE NOCASE,
  ValeIVA BOOLEAN,
  Excluido BOOLEAN,
  AutoActualizarPrecoCoEstoque BOOLEAN,
  TaxaDeLucro DOUBLE,
  CaracterizacaoAduaneira TEXT COLLATE NOCASE,
  NumeroOnu TEXT COLLATE NOCASE,
  PrecoFixoDeCompra DOUBLE,
  DataRegisto DATETIME,
  EmPromocao BOOLEAN,
  DescontoDePromocao DOUBLE,
  DescontoDePromocaoUnidade TEXT COLLATE NOCASE,
  CodigoDoImposto TEXT COLLATE NOCASE,
  CodigoDoImpostoAGT TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  TaxaDoImposto DOUBLE,
  DesignacaoDoMotivo TEXT COLLATE NOCASE,
  TempoDeGarantia INTEGER,
  NomeDoImposto TEXT COLLATE NOCASE,
  CodigoCategoriaImpostoAGT TEXT COLLATE NOCASE,
  CodigoProdutoExterno TEXT COLLATE NOCASE,
  EstoqueActual INTEGER,
  EssaCategoriaExpira BOOLEAN,
  NomeDaCategoria TEXT COLLATE NOCASE,
  NomeDaUnidade TEXT COLLATE NOCASE,
  ApelidoDaUnidade TEXT COLLATE NOCASE,
  DataExpiracao DATETIME,
  EhServico BOOLEAN,
  CodigoModulo TEXT COLLATE NOCASE,
  CodigoTipoRetencao TEXT COLLATE NOCASE,
  PossuiRetencaoNaFonte BOOLEAN,
  TaxaRetencaoNaFonte DOUBLE,
  NomeRetencaoNaFonte TEXT COLLATE NOCASE,
  CodigoTipoRetencaoAGT TEXT COLLATE NOCASE,
  DescricaoRetencaoAGT TEXT COLLATE NOCASE,
  CodigoCategoriaProduto TEXT COLLATE NOCASE,
  CodigoMaterialDePS TEXT COLLATE NOCASE,
  CodigoPecaMecanica TEXT COLLATE NOCASE,
  CustoUnitarioDeArmazem DOUBLE,
  CustoUnitarioEncargosGerais DOUBLE,
  DescontodeAjustes DOUBLE,
  EstoqueVirtual INTEGER,
  Fotografia BLOB
);
CREATE TABLE tb03ProdutosDoInventario (
  Numeracao INTEGER,
  CodigoInventario TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE,
  CodigoItemInventario TEXT COLLATE NOCASE,
  NomeProduto TEXT COLLATE NOCASE,
  EstoqueAnterior DOUBLE,
  QuantidadeAlterada DOUBLE,
  EstoqueActual INTEGER,
  Confirmado BOOLEAN,
  DataHoraConfirmacao DATETIME,
  UsernameConfirmacao TEXT COLLATE NOCASE,
  PrecoDeCompra DOUBLE,
  DataExpiracao DATETIME
);
CREATE TABLE tb03SuperCategoriaProdutos (
  Numeracao INTEGER,
  CodigoSuperCategoriaProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Expira BOOLEAN,
  Excluido BOOLEAN
);
CREATE TABLE tb03UnidadeProdutos (
  Numeracao INTEGER,
  CodigoUnidadeProduto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Abreviatura TEXT COLLATE NOCASE
);
CREATE TABLE tb03VendasMercadoria (
  Numeracao INTEGER,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE,
  ValorTributaval DOUBLE,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  DescontoComercial DOUBLE,
  DescontoFinanceiro DOUBLE,
  AnoEconomico INTEGER,
  ValorLiquidoEntregue DOUBLE,
  TaxaJuros DOUBLE,
  NumeroDePrestacoes INTEGER,
  Confirmada BOOLEAN,
  CMV DOUBLE,
  ImpostoDeConsumo DOUBLE,
  Hora INTEGER,
  Minuto INTEGER,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE,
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
  VendaPadrao BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoDaPreFactura TEXT COLLATE NOCASE,
  CodigoDaPreFacturaAGT TEXT COLLATE NOCASE,
  Observaca1 TEXT COLLATE NOCASE,
  Observaca2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN,
  ValorRetencaoNaFonte DOUBLE,
  AgtCodigoRequisicaoNaFE TEXT COLLATE NOCASE,
  AgtEstadoAgtNaFE TEXT COLLATE NOCASE,
  AgtEstadoJalnevanNaFE TEXT COLLATE NOCASE,
  AgtFoiSubmetidoNaFE BOOLEAN,
  AgtNumeroFacturaNaFE TEXT COLLATE NOCASE,
  Anulada BOOLEAN,
  CodigoMoeda TEXT COLLATE NOCASE,
  Desconto DOUBLE,
  FoiRectificada BOOLEAN,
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
  TaxaDeCambi DOUBLE,
  TaxaDeCambio DOUBLE
);
CREATE TABLE tb03VendasMercadoriaProf (
  Numeracao INTEGER,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  ValorVenda DOUBLE,
  ValorTributaval DOUBLE,
  DataRegistoDiario DATETIME,
  PrazoEmDias INTEGER,
  Username TEXT COLLATE NOCASE,
  ValorCliente DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  DescontoComercial DOUBLE,
  DescontoFinanceiro DOUBLE,
  AnoEconomico INTEGER,
  ValorLiquidoEntregue DOUBLE,
  TaxaJuros DOUBLE,
  NumeroDePrestacoes INTEGER,
  Confirmada BOOLEAN,
  CMV TEXT COLLATE NOCASE,
  ImpostoDeConsumo DOUBLE,
  Hora INTEGER,
  Minuto INTEGER,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  CodigoEncomenda TEXT COLLATE NOCASE,
  ValorAdiantado DOUBLE,
  DataDaUltimaModificacao DATETIME,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  UsernameDoModificador TEXT COLLATE NOCASE,
  CodigoDeBarrasDaVenda TEXT COLLATE NOCASE,
  Segundo INTEGER,
  TipoDeEmissao TEXT COLLATE NOCASE,
  ValorAindaNaoLiquidado DOUBLE,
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
  VendaPadrao BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  FoiEfectivada BOOLEAN,
  CodigoFacturaAGT TEXT COLLATE NOCASE,
  CodigoFacturaSige TEXT COLLATE NOCASE,
  Observaca1 TEXT COLLATE NOCASE,
  Observaca2 TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  NotificarVencimento BOOLEAN,
  Anulada BOOLEAN,
  CodigoMoeda TEXT COLLATE NOCASE,
  Desconto DOUBLE,
  FoiRectificada BOOLEAN,
  TaxaDeCambio DOUBLE
);
CREATE TABLE tb03VendasMercadoriaProForma (
  Numeracao INTEGER,
  CodigoVenda TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  Hora INTEGER,
  Minuto INTEGER,
  UsuarioMesmo TEXT COLLATE NOCASE,
  AnoEconomico INTEGER,
  Desconto DOUBLE,
  ImpostoDeConsumo DOUBLE,
  ValorLiquidoEntregue DOUBLE,
  ValorVenda DOUBLE
);
CREATE TABLE tb04CategoriaHospedes (
  Numeracao INTEGER,
  CodigoCategoriaHospede TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb04CategoriaQuartos (
  Numeracao INTEGER,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroCamas INTEGER,
  PrecoHora DOUBLE,
  PrecoDia DOUBLE,
  Comentario TEXT COLLATE NOCASE,
  CustoMercadoriaHora DOUBLE,
  CustoMercadoriaDia DOUBLE
);
CREATE TABLE tb04Hospedes (
  Numeracao INTEGER,
  CodigoCategoriaHospede TEXT COLLATE NOCASE,
  CodigoHospede TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  Nome TEXT COLLATE NOCASE,
  BI TEXT COLLATE NOCASE,
  DataEntrada DATETIME,
  DataSaida DATETIME,
  HoraEntrada INTEGER,
  HoraSaida INTEGER,
  MinutoEntrada INTEGER,
  MinutoSaida INTEGER,
  Comentario TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE
);
CREATE TABLE tb04Quartos (
  Numeracao INTEGER,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE
);
CREATE TABLE tb05Caixas (
  Numeracao INTEGER,
  CodigoCaixa TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  Turno TEXT COLLATE NOCASE,
  DataFechamento DATETIME,
  HoraAbertura TEXT COLLATE NOCASE,
  Horafechamento TEXT COLLATE NOCASE,
  SaldoInicialNaCaixa DOUBLE,
  SaldoInicialNoBanco DOUBLE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  UsuarioFechamentoMesmo TEXT COLLATE NOCASE,
  EhCaxaCentral BOOLEAN,
  EstaAberto BOOLEAN,
  SaldoDoDiaNaCaixa DOUBLE,
  SaldoDoDiaNoBanco DOUBLE,
  UsernameFechamento TEXT COLLATE NOCASE
);
CREATE TABLE tb05CaixasIndividual (
  Numeracao INTEGER,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraRegisto DATETIME,
  Username TEXT COLLATE NOCASE,
  ValorInicial DOUBLE,
  ValorFinal TEXT COLLATE NOCASE,
  EstaAberto BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DataHoraFechamento DATETIME
);
CREATE TABLE tb05Diario (
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  UsernameTurnoUmAbertura TEXT COLLATE NOCASE,
  UsernameTurnoUmFecho TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TurnoUmAberto BOOLEAN
);
CREATE TABLE tb05DiarioAdjunto (
  DataRegistoDiario DATETIME
);
CREATE TABLE tb05Lancamentos (
  Numeracao INTEGER,
  CodigoMovimento TEXT COLLATE NOCASE,
  CodigoLancamento TEXT COLLATE NOCASE,
  CodigoConta TEXT COLLATE NOCASE,
  Debito DOUBLE,
  Credito DOUBLE,
  DataRegistoDiario DATETIME
);
CREATE TABLE tb05Movimentos (
  Numeracao INTEGER,
  CodigoMovimento TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Historico TEXT COLLATE NOCASE,
  Valor DOUBLE,
  Username TEXT COLLATE NOCASE,
  Actividade TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb06CategoriaImobilizados (
  Numeracao INTEGER,
  CodigoCategoriaImobilizado TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Taxa DOUBLE,
  Tempo INTEGER,
  UnidadeDeTempo TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  ContaContabil TEXT COLLATE NOCASE,
  TipoAmortizacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb06ImobilizadoEntrada (
  Numeracao INTEGER,
  CodigoFuncionarioRecebe TEXT COLLATE NOCASE,
  CodigoFornecedorNoImobilizadoEntrada TEXT COLLATE NOCASE,
  UsernameRecebe TEXT COLLATE NOCASE,
  CodigoImobilizadoNasEntradas TEXT COLLATE NOCASE,
  CodigoEntradaImobilizado TEXT COLLATE NOCASE,
  DataEntradaImobilizado DATETIME,
  DataHoraEntradaImobilizado DATETIME,
  DataCompraImobilizado DATETIME,
  QuantidadeAnterior INTEGER,
  QuantidadeRentrada DOUBLE,
  QuantidadePosterior INTEGER,
  Excluido BOOLEAN
);
CREATE TABLE tb06Imobilizados (
  Numeracao INTEGER,
  CodigoCategoriaImobilizado TEXT COLLATE NOCASE,
  CodigoImobilizado TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Preco DOUBLE,
  DataCompra DATETIME,
  Observacao TEXT COLLATE NOCASE,
  CodigoTipoImobilizado TEXT COLLATE NOCASE,
  CriterioAmortizacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  EstadoTecnico TEXT COLLATE NOCASE,
  EstoqueActual DOUBLE,
  Excluido BOOLEAN
);
CREATE TABLE tb06ImobilizadoSaida (
  Numeracao INTEGER,
  CodigoFuncionarioEntrega TEXT COLLATE NOCASE,
  CodigoDepartamentoNasSaidas TEXT COLLATE NOCASE,
  UsernameEntrega TEXT COLLATE NOCASE,
  CodigoSaidaImobilizado TEXT COLLATE NOCASE,
  CodigoSaidaImobilizadoExterno TEXT COLLATE NOCASE,
  DataSaidaImobilizado DATETIME,
  DataHoraSaidaImobilizado DATETIME,
  EstadoDaSaida TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  NumeroDeItens INTEGER,
  CodigoVendaServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  MotivoDaAlteracaoDoEstado TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  VendaPadrao BOOLEAN
);
CREATE TABLE tb06ImobilizadoSaidaDetalhes (
  Numeracao INTEGER,
  CodigoSaidaImobilizadoNasSaidas TEXT COLLATE NOCASE,
  CodigoDepartamentoNasSaidas TEXT COLLATE NOCASE,
  UsernameEntrega TEXT COLLATE NOCASE,
  CodigoImobilizadoNosDetalhesSaida TEXT COLLATE NOCASE,
  CodigoSaidaImobilizadoDetalhe TEXT COLLATE NOCASE,
  Quantidade DOUBLE,
  Excluido BOOLEAN
);
CREATE TABLE tb06Manutencao (
  Numeracao INTEGER,
  CodigoImobilizado TEXT COLLATE NOCASE,
  CodigoManutencao TEXT COLLATE NOCASE,
  DataManutencao DATETIME,
  IntervaloDeManutencao INTEGER,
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
  Excluido BOOLEAN,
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
  PrecoEstatico DOUBLE
);
CREATE TABLE tb07VendasServicos (
  ApelidoCliente TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoEmpresa TEXT COLLATE NOCASE,
  CodigoVendaServico TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  ValorBanco DOUBLE,
  ValorCaixa DOUBLE,
  ValorCliente DOUBLE,
  ValorVendaServico DOUBLE
);
CREATE TABLE tb08CategoriaKilapiConcebido (
  Numeracao INTEGER,
  CodigoCategoria TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  EhPadrao BOOLEAN
);
CREATE TABLE tb08DetalhesGrupoGasto (
  CodigoGrupoDeGasto TEXT COLLATE NOCASE,
  NumeroFactura TEXT COLLATE NOCASE,
  IdActividade TEXT COLLATE NOCASE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  ValorCliente DOUBLE,
  ValorDaVenda DOUBLE,
  Actividade TEXT COLLATE NOCASE
);
CREATE TABLE tb08Gastos (
  Numeracao INTEGER,
  CodigoGasto TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NumeroFactura TEXT COLLATE NOCASE,
  ValorGasto DOUBLE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  Comentario TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  Operacao TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  LancadoManualmente BOOLEAN,
  Excluido BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Mes INTEGER,
  AnoFiscal INTEGER,
  CodigoGrupoDeGasto TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  CodigoGastoDoExtorno TEXT COLLATE NOCASE,
  CodigoClasseGasto TEXT COLLATE NOCASE,
  CodigoOrcamento TEXT COLLATE NOCASE
);
CREATE TABLE tb08GrupoDeGastos (
  Numeracao INTEGER,
  CodigoGrupoDeGasto TEXT COLLATE NOCASE,
  ValorTotal DOUBLE,
  NumeroDeOperacoes INTEGER,
  IdActividade TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  EstaLancadoNaTesouraria BOOLEAN,
  EstaLancadoNaContabilidade BOOLEAN,
  DataRegistoDiario DATETIME,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  ValorCliente DOUBLE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiDado (
  Numeracao INTEGER,
  AnoEconomico INTEGER,
  CodigoKilapiDado TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE,
  TaxaJuros DOUBLE,
  PrazoEmDias INTEGER,
  DataRegistoDiario DATETIME,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Anulado BOOLEAN,
  ValorResidual DOUBLE,
  NumeroDaPrestacao INTEGER,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  ValorRetencaoNaFonte DOUBLE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  IdDocumento TEXT COLLATE NOCASE,
  MotivoDaAnulacao TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiDadoPgmto (
  Numeracao INTEGER,
  CodigoKilapiDadoPgmto TEXT COLLATE NOCASE,
  CodigoKilapiDado TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  ValorDaPrestacao DOUBLE,
  DescontoDaPrestacao TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  UsernameRecebe TEXT COLLATE NOCASE,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  NumeroDaPrestacao INTEGER,
  RegistoAnulado BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoReciboSige TEXT COLLATE NOCASE,
  CodigoReciboAGT TEXT COLLATE NOCASE,
  MotivoDaAnulacao TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiRecebido (
  Numeracao INTEGER,
  AnoEconomico INTEGER,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  CodigoCategoria TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE,
  TaxaJuros DOUBLE,
  PrazoEmDias INTEGER,
  DataRegistoDiario DATETIME,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Anulado BOOLEAN,
  ValorResidual DOUBLE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  MotivoDaAnulacao TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  LancamentoManual TEXT COLLATE NOCASE,
  NumeroDaPrestacao TEXT COLLATE NOCASE
);
CREATE TABLE tb08KilapiRecebidoPgmto (
  Numeracao INTEGER,
  CodigoKilapiRecebidoPgmto TEXT COLLATE NOCASE,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  DescontoDaPrestacao DOUBLE,
  DataRegistoDiario DATETIME,
  UsernameRecebe TEXT COLLATE NOCASE,
  CodigoVendaOuPS TEXT COLLATE NOCASE,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  NumeroDaPrestacao TEXT COLLATE NOCASE,
  RegistoAnulado BOOLEAN,
  UsuarioMesmo INTEGER,
  ValorDaPrestacao DOUBLE
);
CREATE TABLE tb08orcamentosMensais (
  Numeracao INTEGER,
  CodigoOrcamento TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  CodigoMes INTEGER,
  DataRegistoDiario DATETIME,
  UsernameAbertura TEXT COLLATE NOCASE,
  UsernameFechamento TEXT COLLATE NOCASE,
  ReceitasPrevistas TEXT COLLATE NOCASE,
  ReceitasRealizadas TEXT COLLATE NOCASE,
  DespesasPrevistas TEXT COLLATE NOCASE,
  DespesasRealizadas TEXT COLLATE NOCASE,
  SaldoDoOrcamento DOUBLE,
  OrcamentoConcluido BOOLEAN,
  DataConclusao DATETIME,
  Excluido BOOLEAN,
  Descricao TEXT COLLATE NOCASE,
  CodigoActividadeorigem TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  CodigoGasto TEXT COLLATE NOCASE,
  Efectivado TEXT COLLATE NOCASE,
  SaqueAutorizado BOOLEAN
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
  Excluido BOOLEAN,
  Executada BOOLEAN,
  FinalidadeDoSque TEXT COLLATE NOCASE,
  IbanDaEntidade TEXT COLLATE NOCASE,
  LancadoNaContabilidade BOOLEAN,
  LancadoNaTesouraria BOOLEAN,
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
  Numeracao INTEGER,
  CodigoGasto TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  NumeroFactura TEXT COLLATE NOCASE,
  ValorGasto DOUBLE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  Operacao TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  Efectivado BOOLEAN,
  Excluido BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoMes INTEGER,
  AnoEconomico INTEGER,
  NomeActividadedeOrigem TEXT COLLATE NOCASE,
  CodigoActividadeorigem TEXT COLLATE NOCASE,
  SaqueAutorizado BOOLEAN
);
CREATE TABLE tb08RubricasDoOrcamento (
  Numeracao INTEGER,
  CodigoRubricaOrcamento TEXT COLLATE NOCASE,
  CodigoCategoriaGasto TEXT COLLATE NOCASE,
  NomeCategoriaGasto TEXT COLLATE NOCASE,
  ApelidoDaCategoria TEXT COLLATE NOCASE,
  CodigoOrcamento TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  CodigoMes INTEGER,
  DataRegistoDiario DATETIME,
  Nomedeusuario TEXT COLLATE NOCASE,
  ValorPrevisto DOUBLE,
  ValorRealizado DOUBLE,
  SaldoDaRubrica DOUBLE,
  Excluido BOOLEAN,
  CodigoDaContaPGC TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  NomeDaClasse TEXT COLLATE NOCASE,
  ApelidoClasse TEXT COLLATE NOCASE,
  CodigoActividadeorigem TEXT COLLATE NOCASE,
  CodigoGasto TEXT COLLATE NOCASE,
  Efectivado TEXT COLLATE NOCASE,
  SaqueAutorizado BOOLEAN
);
CREATE TABLE tb09Agencias (
  Numeracao INTEGER,
  CodigoMunicipio TEXT COLLATE NOCASE,
  CodigoAgencia TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NomeDoResponsavel TEXT COLLATE NOCASE,
  Endereco TEXT COLLATE NOCASE,
  Telefone TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb09Assentos (
  Numeracao INTEGER,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoAssento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  EstaOcupado BOOLEAN,
  EhParaDeficientes BOOLEAN,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb09AssentosDaViagem (
  Numeracao INTEGER,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoAssento TEXT COLLATE NOCASE,
  CodigoViagem TEXT COLLATE NOCASE,
  CodigoAssentoViagem TEXT COLLATE NOCASE,
  ApelidoAssento TEXT COLLATE NOCASE,
  EstaOcupado BOOLEAN,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoVendaSige TEXT COLLATE NOCASE,
  CodigoVendaAGT TEXT COLLATE NOCASE,
  EhParaDeficientes BOOLEAN,
  EstaComCrianca BOOLEAN,
  EstaComBagagem BOOLEAN,
  Designacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb09Autocarros (
  Numeracao INTEGER,
  CodigoCategoriaAutocarro TEXT COLLATE NOCASE,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE,
  Cor TEXT COLLATE NOCASE,
  Matricula TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb09CategoriaAutocarros (
  Numeracao INTEGER,
  CodigoCategoriaAutocarro TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  TipoDeTransporte TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb09Classes (
  Classe INTEGER,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb09Contas (
  Numeracao INTEGER,
  Classe INTEGER,
  Conta INTEGER,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  ApareceNoBalanco BOOLEAN,
  DesignacaoPatrimonial TEXT COLLATE NOCASE,
  GrupoPatrimonial TEXT COLLATE NOCASE,
  SubGrupoPatrimonial TEXT COLLATE NOCASE
);
CREATE TABLE tb09DetalhesDaViagem (
  Numeracao INTEGER,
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
  Excluido BOOLEAN
);
CREATE TABLE tb09SubcontasFilho (
  Numeracao INTEGER,
  SubcontaPai TEXT COLLATE NOCASE,
  SubcontaFilho TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  OrdemDePesquisa INTEGER
);
CREATE TABLE tb09SubcontasNeto (
  Numeracao INTEGER,
  SubcontaFilho TEXT COLLATE NOCASE,
  SubcontaNeto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE
);
CREATE TABLE tb09SubcontasPai (
  Numeracao INTEGER,
  Conta INTEGER,
  SubcontaPai TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Natureza TEXT COLLATE NOCASE
);
CREATE TABLE tb09Viagens (
  Numeracao INTEGER,
  CodigoServico TEXT COLLATE NOCASE,
  CodigoViagem TEXT COLLATE NOCASE,
  CodigoAgencia TEXT COLLATE NOCASE,
  CodigoAgenciaChegada TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoAutocarro TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  DataHoraPartida DATETIME,
  DataHoraChegada DATETIME,
  Valor DOUBLE,
  Excluido BOOLEAN,
  Comentario TEXT COLLATE NOCASE,
  NumeroDeAssentos INTEGER,
  JaFoiFinalizada BOOLEAN,
  Estado TEXT COLLATE NOCASE,
  Vagas INTEGER,
  HoraPartida TEXT COLLATE NOCASE,
  HoraChegada TEXT COLLATE NOCASE,
  DataPartida DATETIME,
  DataChegada DATETIME,
  CodigoFuncionarioAdjunto TEXT COLLATE NOCASE
);
CREATE TABLE tb100ActEncoAGT (
  CodigoDaActividadeEconomica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb100CategoriaImpostos (
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  AditeMontanteFixo BOOLEAN,
  Excluido BOOLEAN
);
CREATE TABLE tb100DocumentosElectronicos (
  Numeracao DOUBLE,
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
  ValorTotalSemDesconto DOUBLE,
  ValorTotalDoDesconto DOUBLE,
  ValorTotalDoImposto DOUBLE,
  ValorDebito DOUBLE,
  ValorCredito DOUBLE,
  AnoFiscal DOUBLE,
  PeriodoTributario DOUBLE,
  CodigoSerie TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocumentoManualAGT TEXT COLLATE NOCASE,
  NumeroSequencialManualAGT INTEGER,
  DataHoraManual DATETIME,
  CodigoSerieManual TEXT COLLATE NOCASE,
  MoedaXML TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  GrossTotalNoHash TEXT COLLATE NOCASE,
  NetTotalEstatico TEXT COLLATE NOCASE,
  ImpostoEstatico DOUBLE,
  DescontoEstatico DOUBLE,
  UsuarioModificadorMesmo TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  DocumentoJSON TEXT COLLATE NOCASE,
  FoiReportadoNaFE BOOLEAN,
  CodigoDocumentoNaFE TEXT COLLATE NOCASE,
  EstadoDoDocumentoNaFE TEXT COLLATE NOCASE,
  CodigoDocumento TEXT COLLATE NOCASE
);
CREATE TABLE tb100DocumentosSaft (
  Numeracao INTEGER,
  CodigoDocumento TEXT COLLATE NOCASE,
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
  ValorTotalSemDesconto DOUBLE,
  ValorTotalDoDesconto DOUBLE,
  ValorTotalDoImposto DOUBLE,
  ValorDebito DOUBLE,
  ValorCredito DOUBLE,
  AnoFiscal INTEGER,
  PeriodoTributario TEXT COLLATE NOCASE,
  CodigoSerie TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocumentoManualAGT TEXT COLLATE NOCASE,
  NumeroSequencialManualAGT INTEGER,
  DataHoraManual DATETIME,
  CodigoSerieManual TEXT COLLATE NOCASE,
  MoedaXML TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  GrossTotalNoHash TEXT COLLATE NOCASE,
  NetTotalEstatico TEXT COLLATE NOCASE,
  ImpostoEstatico DOUBLE,
  DescontoEstatico DOUBLE,
  UsuarioModificadorMesmo TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoDaSerie TEXT COLLATE NOCASE
);
CREATE TABLE tb100FicheiroDeAuditoriaFiscal (
  Numeracao INTEGER,
  CodigoSaft TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  DataHoraRegistoDiario DATETIME,
  DataInicio DATETIME,
  DataFim DATETIME,
  Username TEXT COLLATE NOCASE,
  Descricao TEXT COLLATE NOCASE,
  Mes INTEGER,
  AnoFiscal INTEGER,
  Excluido BOOLEAN,
  UsuarioMesmo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb100FormasDePgmto (
  Numeracao INTEGER,
  CodigoForma TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN,
  Comentario TEXT COLLATE NOCASE,
  VamosUsar BOOLEAN,
  Conta TEXT COLLATE NOCASE,
  TaxaDesconto DOUBLE
);
CREATE TABLE tb100Impostos (
  Numeracao INTEGER,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  CodigoImposto TEXT COLLATE NOCASE,
  PaisDoImposto TEXT COLLATE NOCASE,
  CodigoImpostoAGT TEXT COLLATE NOCASE,
  DescricaoDoImposto TEXT COLLATE NOCASE,
  DataDeFimDeVigencia DATETIME,
  EhEstatico BOOLEAN,
  TaxaDoImposto DOUBLE,
  MontanteDoImposto DOUBLE,
  Excluido BOOLEAN,
  Estado TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  RegimeDoIva TEXT COLLATE NOCASE,
  ObsDonoDoIVA TEXT COLLATE NOCASE
);
CREATE TABLE tb100Moedas (
  Numeracao INTEGER,
  CodigoMoeda TEXT COLLATE NOCASE,
  NomeDaMoeda TEXT COLLATE NOCASE,
  TaxaDeCambio TEXT COLLATE NOCASE,
  Activo BOOLEAN,
  Padrao BOOLEAN
);
CREATE TABLE tb100MotivosDeIsencao (
  NumeracaoDoGrupo TEXT COLLATE NOCASE,
  CodigoCategoriaImposto TEXT COLLATE NOCASE,
  CodigoMotivo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  DescricaoAGT TEXT COLLATE NOCASE,
  RegimeDoIVA TEXT COLLATE NOCASE,
  DescricaoSigenatica TEXT COLLATE NOCASE,
  EhParanada BOOLEAN,
  Lei TEXT COLLATE NOCASE,
  Numeracao INTEGER,
  Excluido BOOLEAN,
  Activo BOOLEAN
);
CREATE TABLE tb100NotaDeCredito (
  Numeracao INTEGER,
  CodigoNotaCredito TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdDocumentoDeOrigem TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaNota TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER
);
CREATE TABLE tb100NotaDeDebito (
  Numeracao INTEGER,
  CodigoNotaDebito TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdDocumentoDeOrigem TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaNota TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  IdDocumento TEXT COLLATE NOCASE
);
CREATE TABLE tb100NotasDeCobranca (
  Numeracao INTEGER,
  CodigoNotaCobranca TEXT COLLATE NOCASE,
  CodigoNotaCobrancaAGT TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaNota DOUBLE,
  DescontoFinanceiro DOUBLE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataHoraEstadoDoc DATETIME,
  MotivoDaAlteracao TEXT COLLATE NOCASE,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  FormasDePagamento TEXT COLLATE NOCASE,
  EmitidoMesmo BOOLEAN,
  IdentificacaoTransacao TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  NomeCliente TEXT COLLATE NOCASE,
  NifCliente TEXT COLLATE NOCASE,
  TelefoneCliente TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb100NotasDeCobrancaDetalhes (
  Numeracao INTEGER,
  CodigoNotaCobrancaDetalhe TEXT COLLATE NOCASE,
  CodigoNotaCobranca TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdDocumentoDeOrigem TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorDaDivida TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  CodigoDaVendaOuPS TEXT COLLATE NOCASE,
  DescontoFinanceiro DOUBLE
);
CREATE TABLE tb100Payments (
  Numeracao INTEGER,
  AnoFiscal INTEGER,
  CodigoDaSerie TEXT COLLATE NOCASE,
  CodigoPagamento TEXT COLLATE NOCASE,
  CodigoPagamentoAGT TEXT COLLATE NOCASE,
  PeridoContabilistico INTEGER,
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
  Numeracao INTEGER,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoRecibo TEXT COLLATE NOCASE,
  CodigoCaixa TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  ValorRecibo DOUBLE,
  ValorCaixa DOUBLE,
  ValorBanco DOUBLE,
  ValorCliente DOUBLE,
  DescontoFinanceiro DOUBLE,
  DataRegistoDiario DATETIME,
  Username TEXT COLLATE NOCASE,
  AnoFiscal INTEGER,
  EstadoDoDocumento TEXT COLLATE NOCASE,
  DataHoraEstadoDoc DATETIME,
  MotivoDaAlteracao TEXT COLLATE NOCASE,
  LancadaNaTesouraria BOOLEAN,
  LancadaNaContabilidade BOOLEAN,
  QuatroDigitosDoHash TEXT COLLATE NOCASE,
  FormasDePagamento TEXT COLLATE NOCASE,
  EmitidoMesmo BOOLEAN,
  IdentificacaoTransacao TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocAGT TEXT COLLATE NOCASE,
  CodigoVendaOuPs TEXT COLLATE NOCASE,
  NomeDoCliente TEXT COLLATE NOCASE,
  NifDoCliente TEXT COLLATE NOCASE,
  TelefoneCliente TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  CodigoCaixaIndividual TEXT COLLATE NOCASE,
  ValorRetencaoNaFonte DOUBLE,
  CodigoMoeda TEXT COLLATE NOCASE,
  DescontoComercial DOUBLE,
  TaxaDeCambio DOUBLE
);
CREATE TABLE tb100RecibosDePagamentoDetalhes (
  Numeracao INTEGER,
  CodigoReciboDetalhe TEXT COLLATE NOCASE,
  CodigoRecibo TEXT COLLATE NOCASE,
  CodigoCaeNata TEXT COLLATE NOCASE,
  IdInvoiceDeOrigemAGT TEXT COLLATE NOCASE,
  DataDocOrigem DATETIME,
  DescricaoDaLinha TEXT COLLATE NOCASE,
  DescontoFinanceiro DOUBLE,
  ValorDaDivida DOUBLE,
  ValorPagoDestaVez DOUBLE,
  Debito DOUBLE,
  Credito DOUBLE,
  TaxaDeImposto DOUBLE,
  CodigoTipoImposto TEXT COLLATE NOCASE,
  IdPaisDoImposto TEXT COLLATE NOCASE,
  CodigoTaxaImposto TEXT COLLATE NOCASE,
  PercentagemDaTaxa DOUBLE,
  MontanteDoImposto DOUBLE,
  MotivoDeIsencao TEXT COLLATE NOCASE,
  CodigoMotivoIsencao TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  CodigoDaVendaOuPS TEXT COLLATE NOCASE,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  NumeroDaPrestacao INTEGER,
  CodigoDoKilapiDado TEXT COLLATE NOCASE
);
CREATE TABLE tb100RegimesDeImposto (
  Numeracao INTEGER,
  CodigoRegime TEXT COLLATE NOCASE,
  NomeDoRegime TEXT COLLATE NOCASE
);
CREATE TABLE tb100SerieDeDocumentos (
  Numeracao INTEGER,
  CodigoSerie TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Periodicidade INTEGER,
  DataInicio DATETIME,
  DataFim DATETIME,
  ModoDeUso TEXT COLLATE NOCASE,
  EstaDepreciado BOOLEAN,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  EhPadrao BOOLEAN
);
CREATE TABLE tb100TiposDocAGT (
  Numeracao INTEGER,
  CodigoTipoDocumento TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Apelido TEXT COLLATE NOCASE,
  Modulo TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  CodigoSerieAplicacao TEXT COLLATE NOCASE,
  CodigoSerieManual TEXT COLLATE NOCASE,
  CodigoSerieIntegrado TEXT COLLATE NOCASE,
  ModeloDaFactura TEXT COLLATE NOCASE
);
CREATE TABLE tb100WorkingDocuments (
  Numeracao INTEGER,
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
  ValorTotalSemDesconto DOUBLE,
  ValorTotalDoDesconto DOUBLE,
  ValorTotalDoImposto DOUBLE,
  ValorDebito DOUBLE,
  ValorCredito DOUBLE,
  AnoFiscal INTEGER,
  PeriodoTributario DOUBLE,
  CodigoSerie TEXT COLLATE NOCASE,
  DataEnvioDaMercadoria DATETIME,
  FormasDePagamento TEXT COLLATE NOCASE,
  OrigemDoDocumento TEXT COLLATE NOCASE,
  CodigoDocumentoManualAGT TEXT COLLATE NOCASE,
  NumeroSequencialManualAGT INTEGER,
  DataHoraManual DATETIME,
  CodigoSerieManual TEXT COLLATE NOCASE,
  MoedaXML TEXT COLLATE NOCASE,
  AcordosXML TEXT COLLATE NOCASE,
  OrderReferencesAGT TEXT COLLATE NOCASE,
  ReferencesAGT TEXT COLLATE NOCASE,
  GrossTotalNoHash TEXT COLLATE NOCASE,
  NetTotalEstatico TEXT COLLATE NOCASE,
  ImpostoEstatico DOUBLE,
  DescontoEstatico DOUBLE,
  UsuarioModificadorMesmo TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE
);
CREATE TABLE tb12Bancos (
  Numeracao INTEGER,
  CodigoDoBanco TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Abreviatura TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  EhPadrao BOOLEAN
);
CREATE TABLE tb12ContasBancarias (
  Numeracao INTEGER,
  CodigoDoBanco TEXT COLLATE NOCASE,
  CodigoContaBancaria TEXT COLLATE NOCASE,
  NumeroDeConta TEXT COLLATE NOCASE,
  Iban TEXT COLLATE NOCASE,
  ApareceNaFactura BOOLEAN,
  Excluido BOOLEAN
);
CREATE TABLE tb13KilapiDado (
  Numeracao INTEGER,
  AnoEconomico INTEGER,
  CodigoKilapiDado TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  TipoActividade TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE,
  TaxaJuros DOUBLE,
  PrazoEmDias TEXT COLLATE NOCASE,
  DataRegistoDiario DATETIME,
  NumeroPrestacoes INTEGER,
  CodigoDoDocumento TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Anulado BOOLEAN,
  ValorResidual DOUBLE,
  NomeDoCliente TEXT COLLATE NOCASE
);
CREATE TABLE tb13KilapiRecebido (
  Numeracao INTEGER,
  AnoEconomico INTEGER,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  Historico TEXT COLLATE NOCASE,
  TipoActividade TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  ValorKilapi DOUBLE,
  TaxaJuros DOUBLE,
  PrazoEmDias INTEGER,
  DataRegistoDiario DATETIME,
  NumeroPrestacoes INTEGER,
  CodigoDaActividade TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  Codigocategoria TEXT COLLATE NOCASE
);
CREATE TABLE tb13PrestacoesPorPagar (
  Numeracao INTEGER,
  CodigoPrestacao TEXT COLLATE NOCASE,
  CodigoKilapiRecebido TEXT COLLATE NOCASE,
  CodigoFornecedor TEXT COLLATE NOCASE,
  ValorDaPrestacao DOUBLE,
  DataRegistoDiario DATETIME,
  UsernameEntrega TEXT COLLATE NOCASE,
  DataPagamento DATETIME,
  DataInicio DATETIME,
  DataFim DATETIME,
  Pago BOOLEAN,
  UsernameRecebe TEXT COLLATE NOCASE
);
CREATE TABLE tb14CategoriaProjecto (
  Numeracao INTEGER,
  CodigoCategoriaProjecto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb14Estados (
  Codigo TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb14MateriaPrima (
  Numeracao INTEGER,
  CodigoMateriaPrima TEXT COLLATE NOCASE,
  SubContaPai TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  SubContaFilho TEXT COLLATE NOCASE
);
CREATE TABLE tb14ProJectosDeCC (
  Numeracao INTEGER,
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
  PrecoDoProjecto DOUBLE,
  Excluido BOOLEAN,
  Comentario TEXT COLLATE NOCASE,
  CodigoVendaServicoProF TEXT COLLATE NOCASE,
  CodigoVendaServicoReal TEXT COLLATE NOCASE,
  Username TEXT COLLATE NOCASE,
  UsuarioMesmo TEXT COLLATE NOCASE,
  TaxaDeExecussao DOUBLE,
  TipoDeEmissao TEXT COLLATE NOCASE,
  CodigoCategoriaServico TEXT COLLATE NOCASE,
  Codigoservico TEXT COLLATE NOCASE,
  PrecoEstatico DOUBLE
);
CREATE TABLE tb17CategoriaQuartos (
  Numeracao INTEGER,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  DescricaoParaLegenda TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb17ComprasDohospede (
  Numeracao INTEGER,
  CodigoOcupacaoQuarto TEXT COLLATE NOCASE,
  CodigoCompraDoHospede TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataHoraRegisto DATETIME,
  ValorCompra DOUBLE,
  ValorDescontoComercial DOUBLE,
  ValorImposto DOUBLE,
  ValorTotal DOUBLE,
  ValorDescontoFinanceiro DOUBLE,
  ValorLiquido DOUBLE,
  CodigoVendaAGT TEXT COLLATE NOCASE,
  EstadoDoDocumentoAGT TEXT COLLATE NOCASE,
  EstadoDaCompraJalnevan TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoServicoDoQuarto TEXT COLLATE NOCASE,
  UsernameAtendente TEXT COLLATE NOCASE,
  Excluido BOOLEAN
);
CREATE TABLE tb17OcupacoesDeQuarto (
  Numeracao INTEGER,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoServicoQuarto TEXT COLLATE NOCASE,
  CodigoOcupacaoQuarto TEXT COLLATE NOCASE,
  CodigoCliente TEXT COLLATE NOCASE,
  DataRegisto DATETIME,
  DataHoraRegisto DATETIME,
  TempoEmHoras DOUBLE,
  DataHoraEntrada DATETIME,
  DataHoraSaida DATETIME,
  DataHoraSaidaReal DATETIME,
  CodigoDocumentoAGT TEXT COLLATE NOCASE,
  OcupacaoFinalizada BOOLEAN,
  ValorTotal DOUBLE,
  Username TEXT COLLATE NOCASE
);
CREATE TABLE tb17Quartos (
  Numeracao INTEGER,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeCamas INTEGER,
  EstaOcupado BOOLEAN,
  EstadoDoQuartoPT TEXT COLLATE NOCASE,
  DataHoraLivre DATETIME,
  CodigoCliente TEXT COLLATE NOCASE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb17Reservas (
  Numeracao INTEGER,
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
  ValorTotal DOUBLE,
  ValorAdiantado DOUBLE,
  Comentario TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Quantidade DOUBLE,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb17ServicosDoQuarto (
  Numeracao INTEGER,
  CodigoCategoriaQuarto TEXT COLLATE NOCASE,
  CodigoServico TEXT COLLATE NOCASE,
  CodigoServicoDoQuarto TEXT COLLATE NOCASE,
  DesignacaoDoServico TEXT COLLATE NOCASE,
  PrecoDeVendaSemIva DOUBLE,
  TempoEmHoras INTEGER,
  Excluido BOOLEAN,
  CodigoAutocarro TEXT COLLATE NOCASE,
  CodigoDeBarras TEXT COLLATE NOCASE,
  CodigoQuarto TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  NumeroDeAssentos TEXT COLLATE NOCASE
);
CREATE TABLE tb18Fabricas (
  Numeracao INTEGER,
  CodigoFabrica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Conta INTEGER,
  SubContaPai TEXT COLLATE NOCASE,
  Observacao TEXT COLLATE NOCASE,
  CodigoProduto TEXT COLLATE NOCASE
);
CREATE TABLE tb18GastosDeMatPriDoPacote (
  Numeracao INTEGER,
  CodigoDetalhePacote TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  CodigoMateriaPrima TEXT COLLATE NOCASE,
  CodigoLoteMatPri TEXT COLLATE NOCASE,
  Quantidade INTEGER
);
CREATE TABLE tb18LoteMateriaPrima (
  Numeracao INTEGER,
  CodigoLoteMatPri TEXT COLLATE NOCASE,
  CodigoMateriaPrima TEXT COLLATE NOCASE,
  PrecoCompra DOUBLE,
  DataExpiracao DATETIME,
  Username TEXT COLLATE NOCASE,
  QuantidadeInicial INTEGER,
  Existencia INTEGER,
  DataRegistoDiario DATETIME,
  CodigoFornecedor TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE
);
CREATE TABLE tb18ModDoPacote (
  Numeracao INTEGER,
  CodigoModDoPacote TEXT COLLATE NOCASE,
  CodigoFuncionario TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  Valor DOUBLE,
  Historico TEXT COLLATE NOCASE,
  CodigoMovimento TEXT COLLATE NOCASE
);
CREATE TABLE tb18Pacotes (
  Numeracao INTEGER,
  CodigoPacote TEXT COLLATE NOCASE,
  CodigoFabrica TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Quantidade INTEGER,
  DataAbertura DATETIME,
  Observacao TEXT COLLATE NOCASE,
  Estado TEXT COLLATE NOCASE
);
CREATE TABLE tb18ServicosDeTerceirosDoPacote (
  Numeracao INTEGER,
  CodigoGastoDoPacote TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  CodigoPacote TEXT COLLATE NOCASE,
  Valor DOUBLE,
  Historico TEXT COLLATE NOCASE
);
CREATE TABLE tbAjudaLancamentoContabil (
  Numeracao INTEGER,
  Codigo TEXT COLLATE NOCASE,
  Conta TEXT COLLATE NOCASE,
  Operacao TEXT COLLATE NOCASE,
  Debito DOUBLE,
  Credito DOUBLE
);
CREATE TABLE tbConfResets (
  CodigoRecet TEXT COLLATE NOCASE,
  Designacao TEXT COLLATE NOCASE,
  Excluido BOOLEAN,
  Numeracao TEXT COLLATE NOCASE,
  Padrao BOOLEAN,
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
  Valor BOOLEAN,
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
  Valor INTEGER,
  DescricaoDoGrupo TEXT COLLATE NOCASE
);
CREATE TABLE Usuarios (
  A01 BOOLEAN,
  A02 BOOLEAN,
  A03 BOOLEAN,
  A04 BOOLEAN,
  A05 BOOLEAN,
  A06 BOOLEAN,
  A07 BOOLEAN,
  A08 BOOLEAN,
  A09 BOOLEAN,
  A10 BOOLEAN,
  A11 BOOLEAN,
  A12 BOOLEAN,
  A13 BOOLEAN,
  A14 BOOLEAN,
  B01 BOOLEAN,
  B02 BOOLEAN,
  B03 BOOLEAN,
  B04 BOOLEAN,
  B05 BOOLEAN,
  B06 BOOLEAN,
  B07 BOOLEAN,
  C01 BOOLEAN,
  C02 BOOLEAN,
  C03 BOOLEAN,
  C04 BOOLEAN,
  C05 BOOLEAN,
  C06 BOOLEAN,
  CodigoFuncionario TEXT COLLATE NOCASE,
  D01 BOOLEAN,
  D02 BOOLEAN,
  D03 BOOLEAN,
  Username TEXT COLLATE NOCASE
);

-- First-run rows: what the start path and the jobs read before a user can enter it.
-- The administrator the code's installer keeps and resets (Instalacao0.ESVAZIAR_TABELAS_PADRAO).
INSERT INTO Tb00Utilizadores (CodigoTipoUtilizador, NomeDeUsuario, PalavraPasse, NomeCompleto, Genero, Conectado, Estado, LastLoginDate, TentativasRestantes, NextUpDateDate, CaminhoDaFoto, TelefoneDoUsuario)
  VALUES ('', 'admin', 'admin', 'Admin', 'M', 0, '', strftime('%Y-%m-%d 00:00:00', 'now'), 0, strftime('%Y-%m-%d 00:00:00', 'now'), '', '000000000');
-- The modules (the package codes the menus ask for), as the installer leaves them: Serial 'Demo'.
-- No licence serial is made.
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'A', 'A', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'B', 'B', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'C', 'C', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'D', 'D', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
INSERT INTO tb00Registos (Serial, DataInstalacao, DataUltimaActualizacao, DataRegisto, CodigoDoModulo, NomeDoModulo, NomeDoComputador, EstadoDeActividade, LastKeyTime, ParceiroKey) VALUES ('Demo', strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), strftime('%Y-%m-%d 00:00:00', 'now'), 'E', 'E', 'PC', 1, 'unIYd87dXCY=', 'Nenhuma');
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
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('LimiteDeTentativasDeLogin', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('MarketingIntervaloDeContactoAoCliente', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_HoraEntrada', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_HoraSaida', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_IdadeMaxima', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_IdadeMinima', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_MinutoEntrada', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('RH_MinutoSaida', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('User_DaysToBackUp', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('User_DaysToUpdatePassword', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDAS_AlertaDeVencimento', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NiveisDeCategorias', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaEncomenda', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaFactura', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaNcNd', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaNotaCobranca', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDaProforma', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_NumeroDeCopiasDoRecibo', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_QtdProdNoMenu', 0);
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('VENDA_QtdVendaNoMenu', 0);
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('AGT_NifConsumidorFinalFactura', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('AGT_NifConsumidorFinalSaft', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('BK_LocalSecundarioDeCopias', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('BiosID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('CpuID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Geral_AR', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Geral_RC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Geral_RE', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_FR', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_FT', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_GR', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_NG', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Servico_PP', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_FR', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_FT', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_GR', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_NC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_ND', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_NE', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_NG', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_PP', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('DocModel_Venda_VD', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_ApelidoDaMoeda', 'AOA', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CAE', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CodigoDaMoeda', 'AOA', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CodigoDoPais', 'AO', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_CodigoPostal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_DesignacaoComercial', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocalPorta', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocalSenha', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EmailLocalServer', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_EnderecoDetalhado', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_FormaPgmtoPadrao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_IdentificacaoDoEstabelecimento', 'Geral', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NomeDaCidade', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('EMPRESA_NomeDaMoeda', '', '');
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
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('NomeDaProformaDePS', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('NomePaisPadrao', 'Angola', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_AreaActuacao', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_PrefixoFacturaNormal', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PS_PrefixoFacturaProforma', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('PcNameID', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('RH_TipoDeCalaculoSalarial', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('RhModeloFolhaSalarial', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFactura', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaEncomenda', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaPS', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaRecibo', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoFacturaReciboPS', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoNC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoND', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoPP', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoPPPS', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoRC', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TamanhoRE', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('Tema', '', '');
INSERT INTO tbConfVariaveisstring (Nome, Valor, Grupo) VALUES ('TemaModeloDoPainelDeControlo', '', '');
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
INSERT INTO tbConfVariveisBoleanas (Nome, Valor) VALUES ('PS_CadaServicoTemPrecoEstatico', 0);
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
INSERT INTO tbConfVariveisInteiras (Nome, Valor) VALUES ('PS_NumeroDeCopias', 0);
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
