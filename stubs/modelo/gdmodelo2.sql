-- Stand-in for the vendor's central model database `gdmodelo2` (its MySQL server cannot be had):
-- the table models that the program copies into the shop database at start-up (listed in
-- _tabelas, each with its version as the table comment), the remote commands for the shops
-- (_autoexec), and the rows a first start needs. Loaded into the local MariaDB by setup-db.sh.
DROP DATABASE IF EXISTS gdmodelo2;
CREATE DATABASE gdmodelo2 CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE gdmodelo2;

CREATE TABLE _tabelas (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  TabelaNome VARCHAR(64) NOT NULL,
  Versao VARCHAR(20) NOT NULL,
  Tipo VARCHAR(10) NOT NULL DEFAULT '',
  sistemas VARCHAR(200) NOT NULL DEFAULT ''
);

CREATE TABLE _autoexec (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cnpj VARCHAR(18) NOT NULL DEFAULT '',
  Terminal VARCHAR(10) NOT NULL DEFAULT '',
  Executado CHAR(1) NOT NULL DEFAULT '0',
  Sistema VARCHAR(20) NOT NULL DEFAULT '',
  comando VARCHAR(20) NOT NULL DEFAULT '',
  parametro TEXT,
  DataExecucao DATETIME NULL,
  Aff INT NULL
);

CREATE TABLE empresas (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Codigo VARCHAR(6) NOT NULL DEFAULT '',
  Nome VARCHAR(100) NOT NULL DEFAULT '',
  ApelidoPasta VARCHAR(40) NOT NULL DEFAULT '',
  CNPJ VARCHAR(18) NOT NULL DEFAULT '',
  UF CHAR(2) NOT NULL DEFAULT '',
  Municipio VARCHAR(60) NOT NULL DEFAULT '',
  CodigoMunicipio VARCHAR(7) NOT NULL DEFAULT '',
  CEP VARCHAR(9) NOT NULL DEFAULT '',
  CRT CHAR(1) NOT NULL DEFAULT '1',
  RegimeApuracao VARCHAR(10) NOT NULL DEFAULT ''
) COMMENT='1';

CREATE TABLE usuarios (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Codigo VARCHAR(3) NOT NULL DEFAULT '',
  Nome VARCHAR(60) NOT NULL DEFAULT '',
  Email VARCHAR(100) NOT NULL DEFAULT '',
  SenhaPUK VARCHAR(40) NOT NULL DEFAULT '',
  BDEmpresa VARCHAR(64) NOT NULL DEFAULT '',
  EmpresaDestino VARCHAR(18) NOT NULL DEFAULT '',
  Ativo CHAR(1) NOT NULL DEFAULT '1',
  Vendedor CHAR(1) NOT NULL DEFAULT '0',
  Administrador CHAR(1) NOT NULL DEFAULT '0'
) COMMENT='1';

CREATE TABLE usuarios_acessos (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  UsuarioId INT NOT NULL,
  Empresa VARCHAR(18) NOT NULL DEFAULT '',
  Tela VARCHAR(60) NOT NULL DEFAULT '',
  Funcao VARCHAR(60) NOT NULL DEFAULT ''
) COMMENT='1';

CREATE TABLE configpn (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Codigo VARCHAR(60) NOT NULL DEFAULT '',
  Valor VARCHAR(200) NOT NULL DEFAULT '',
  Terminal VARCHAR(10) NOT NULL DEFAULT ''
) COMMENT='1';

CREATE TABLE clientes (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Codigo VARCHAR(6) NOT NULL DEFAULT '',
  Nome VARCHAR(100) NOT NULL DEFAULT '',
  CPF VARCHAR(18) NOT NULL DEFAULT '',
  Ativo CHAR(1) NOT NULL DEFAULT '1',
  BloquearCredito CHAR(1) NOT NULL DEFAULT '0',
  Endereco VARCHAR(100) NOT NULL DEFAULT '',
  Numero VARCHAR(10) NOT NULL DEFAULT '',
  CEP VARCHAR(9) NOT NULL DEFAULT '',
  Bairro VARCHAR(60) NOT NULL DEFAULT '',
  CodigoMunicipio VARCHAR(7) NOT NULL DEFAULT '',
  Municipio VARCHAR(60) NOT NULL DEFAULT '',
  UF CHAR(2) NOT NULL DEFAULT '',
  Telefone VARCHAR(20) NOT NULL DEFAULT '',
  ContribuinteICMS CHAR(1) NOT NULL DEFAULT '',
  InscricaoEstadual VARCHAR(20) NOT NULL DEFAULT ''
) COMMENT='1';

CREATE TABLE tributacaoicms (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CSOSN VARCHAR(4) NOT NULL DEFAULT '',
  cstICMS VARCHAR(3) NOT NULL DEFAULT '',
  PercICMSST DECIMAL(7,2) NOT NULL DEFAULT 0,
  MVA DECIMAL(7,2) NOT NULL DEFAULT 0,
  BaseICMSTrib DECIMAL(7,2) NOT NULL DEFAULT 0,
  PercICMSTrib DECIMAL(7,2) NOT NULL DEFAULT 0
) COMMENT='1';

CREATE TABLE produtos (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CodigoProduto VARCHAR(14) NOT NULL DEFAULT '',
  CodigoBarras VARCHAR(14) NOT NULL DEFAULT '',
  Descricao VARCHAR(120) NOT NULL DEFAULT '',
  Unidade VARCHAR(6) NOT NULL DEFAULT 'UN',
  PrecoVenda DECIMAL(15,2) NOT NULL DEFAULT 0,
  PrecoPromocao DECIMAL(15,2) NULL,
  DataEntradaPromocao DATE NULL,
  DataFimPromocao DATE NULL,
  NCM_SH VARCHAR(8) NOT NULL DEFAULT '',
  CST_PISs VARCHAR(2) NOT NULL DEFAULT '',
  idicms INT NULL,
  TipoItem VARCHAR(2) NOT NULL DEFAULT '00',
  Ativo CHAR(1) NOT NULL DEFAULT '1'
) COMMENT='1';

CREATE TABLE tipoopi (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Codigo VARCHAR(3) NOT NULL DEFAULT '',
  PermiteAlteracaoCliente CHAR(1) NOT NULL DEFAULT 'S',
  PermiteAlteracaoProdutos CHAR(1) NOT NULL DEFAULT 'S'
) COMMENT='1';

CREATE TABLE opinternac (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CodigoTipoOp VARCHAR(3) NOT NULL DEFAULT '',
  Data DATETIME NULL,
  CodigoCliente VARCHAR(6) NOT NULL DEFAULT '',
  CPF VARCHAR(18) NOT NULL DEFAULT '',
  CodigoVendedor VARCHAR(3) NOT NULL DEFAULT '',
  ValorTele DECIMAL(15,2) NOT NULL DEFAULT 0,
  ValorProdutos DECIMAL(15,2) NOT NULL DEFAULT 0,
  ValorDesconto DECIMAL(15,2) NOT NULL DEFAULT 0,
  ValorTotal DECIMAL(15,2) NOT NULL DEFAULT 0,
  Observacao VARCHAR(500) NOT NULL DEFAULT '',
  IdOrigem VARCHAR(10) NOT NULL DEFAULT ''
) COMMENT='1';

CREATE TABLE opinternai (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Referencia VARCHAR(20) NOT NULL DEFAULT '',
  Item INT NOT NULL DEFAULT 0,
  CodigoProduto VARCHAR(14) NOT NULL DEFAULT '',
  DescricaoProduto VARCHAR(120) NOT NULL DEFAULT '',
  Quantidade DECIMAL(15,3) NOT NULL DEFAULT 0,
  Unidade VARCHAR(6) NOT NULL DEFAULT '',
  ValorUnitario DECIMAL(15,2) NOT NULL DEFAULT 0,
  Desconto_Perc DECIMAL(9,4) NOT NULL DEFAULT 0,
  Subtotal DECIMAL(15,2) NOT NULL DEFAULT 0,
  CodigoVendedor VARCHAR(3) NOT NULL DEFAULT '',
  Retorno DECIMAL(15,3) NULL,
  KEY Id_Referencia (Id_Referencia)
) COMMENT='1';

CREATE TABLE pagamentos (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Referencia VARCHAR(20) NOT NULL DEFAULT '',
  DescricaoPagamento VARCHAR(60) NOT NULL DEFAULT ''
) COMMENT='1';

CREATE TABLE dfec (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Numero VARCHAR(9) NOT NULL DEFAULT '',
  DataEmissao DATE NULL,
  ParticipanteId VARCHAR(6) NOT NULL DEFAULT '',
  CodigoVendedor VARCHAR(3) NOT NULL DEFAULT '',
  ValorTotal DECIMAL(15,2) NOT NULL DEFAULT 0
) COMMENT='1';

CREATE TABLE dfei (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Id_Referencia VARCHAR(20) NOT NULL DEFAULT '',
  CodigoProduto VARCHAR(14) NOT NULL DEFAULT '',
  Quantidade DECIMAL(15,3) NOT NULL DEFAULT 0,
  ValorUnitario DECIMAL(15,2) NOT NULL DEFAULT 0,
  PercDesconto DECIMAL(9,4) NOT NULL DEFAULT 0,
  ValorDesconto DECIMAL(15,2) NOT NULL DEFAULT 0,
  Subtotal DECIMAL(15,2) NOT NULL DEFAULT 0,
  KEY Id_Referencia (Id_Referencia)
) COMMENT='1';

CREATE TABLE caixa_planocontas (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Codigo VARCHAR(20) NOT NULL DEFAULT '',
  Descricao VARCHAR(100) NOT NULL DEFAULT '',
  TipoES CHAR(1) NOT NULL DEFAULT 'S',
  Nivel INT NOT NULL DEFAULT 1,
  TipoContaFC CHAR(1) NOT NULL DEFAULT '',
  Fixa CHAR(1) NOT NULL DEFAULT '0'
) COMMENT='1';

CREATE TABLE caixa_previsto (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CodigoPC VARCHAR(20) NOT NULL DEFAULT '',
  DataPrevista DATE NULL,
  Valor DECIMAL(15,2) NOT NULL DEFAULT 0,
  ValorRealizado DECIMAL(15,2) NOT NULL DEFAULT 0,
  Orcamento CHAR(1) NOT NULL DEFAULT '0',
  Participante VARCHAR(100) NOT NULL DEFAULT '',
  Documento VARCHAR(30) NOT NULL DEFAULT '',
  CentroCusto VARCHAR(30) NOT NULL DEFAULT '',
  Complemento VARCHAR(100) NOT NULL DEFAULT '',
  KEY DataPrevista (DataPrevista)
) COMMENT='1';

INSERT INTO _tabelas (TabelaNome, Versao, Tipo, sistemas) VALUES
  ('empresas', '1', '', 'Corcel'), ('usuarios', '1', '', 'Corcel'), ('usuarios_acessos', '1', '', 'Corcel'),
  ('configpn', '1', '', 'Corcel'), ('clientes', '1', '', 'Corcel'), ('tributacaoicms', '1', '', 'Corcel'),
  ('produtos', '1', '', 'Corcel'), ('tipoopi', '1', 'Update', 'Corcel'), ('opinternac', '1', '', 'Corcel'),
  ('opinternai', '1', '', 'Corcel'), ('pagamentos', '1', '', 'Corcel'), ('dfec', '1', '', 'Corcel'),
  ('dfei', '1', '', 'Corcel'), ('caixa_planocontas', '1', '', 'Corcel'), ('caixa_previsto', '1', '', 'Corcel');

INSERT INTO empresas (Codigo, Nome, ApelidoPasta, CNPJ, UF, Municipio, CodigoMunicipio, CEP, CRT, RegimeApuracao) VALUES
  ('000001', 'Loja Exemplo Ltda', 'Loja 001', '11222333000181', 'RS', 'Porto Alegre', '4314902', '90010-000', '1', 'SN');

INSERT INTO usuarios (Codigo, Nome, Email, SenhaPUK, BDEmpresa, EmpresaDestino, Ativo, Vendedor, Administrador) VALUES
  ('001', 'Administrador', 'admin@loja.example', '1234', 'veltatia', '11222333000181', '1', '1', '1');

INSERT INTO tipoopi (Codigo, PermiteAlteracaoCliente, PermiteAlteracaoProdutos) VALUES
  ('ORC', 'S', 'S'), ('PRE', 'S', 'S'), ('VND', 'N', 'N'), ('VDR', 'N', 'E');

INSERT INTO configpn (Codigo, Valor) VALUES
  ('TelaVendas-Padrao', 'OI'), ('Operacao.Orcamento', '1'), ('Operacao.PreVenda', '1'), ('Operacao.Condicional', '1'),
  ('Operacao.Venda', '1'), ('Operacao.NFCe', '1'), ('PreVenda.Impressao', '1'), ('DescontoMaximo', '10'),
  ('Venda-CheckOut', '0'), ('NFCe.Serie', '001'), ('CaixaPDV.CxPadrao', '001'), ('NFCe-Print', 'ID'), ('NFCe-PDF', 'NV'),
  ('Orcamento.Observacao', 'Validade: 15 dias');

INSERT INTO caixa_planocontas (Codigo, Descricao, TipoES, Nivel) VALUES
  ('1', 'Receitas', 'E', 1), ('1.01', 'Vendas', 'E', 2), ('2', 'Despesas', 'S', 1), ('2.01', 'Aluguel', 'S', 2),
  ('2.02', 'Fornecedores', 'S', 2);

DROP USER IF EXISTS 'DB_USER'@'localhost';
DROP USER IF EXISTS 'DB_USER'@'127.0.0.1';
CREATE USER 'DB_USER'@'localhost' IDENTIFIED BY 'DB_PASSWORD';
CREATE USER 'DB_USER'@'127.0.0.1' IDENTIFIED BY 'DB_PASSWORD';
GRANT ALL PRIVILEGES ON gdmodelo2.* TO 'DB_USER'@'localhost';
GRANT ALL PRIVILEGES ON gdmodelo2.* TO 'DB_USER'@'127.0.0.1';
FLUSH PRIVILEGES;
