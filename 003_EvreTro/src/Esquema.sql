-- The program's databases, one schema for all of them. The build makes each database the
-- connection strings name from this file (SQLite files kept by the Access engine stand-in);
-- the tests make theirs from it in a temporary folder. Text columns compare without regard
-- to case, as in Access. No licence, serial or key rows.

-- Locations, clients and suppliers (ClienteCorrigir, ClienteNaoIntegro, Actualizar)
CREATE TABLE Tb00Paises (
    CodigoPais TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE Tb00Provincias (
    CodigoProvincia TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE,
    CodigoPais TEXT(10) COLLATE NOCASE);
CREATE TABLE Tb00Municipios (
    CodigoMunicipio TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE,
    CodigoProvincia TEXT(10) COLLATE NOCASE);
CREATE TABLE tb01CategoriaClientes (
    CodigoCategoriaCliente TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE tb01Clientes (
    CodigoCliente TEXT(50) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(200) COLLATE NOCASE,
    CodigoCategoriaCliente TEXT(10) COLLATE NOCASE,
    CodigoPais TEXT(10) COLLATE NOCASE,
    CodigoProvincia TEXT(10) COLLATE NOCASE,
    CodigoMunicipio TEXT(10) COLLATE NOCASE,
    NomeCidade TEXT(100) COLLATE NOCASE,
    TipoDeContabilidade TEXT(50) COLLATE NOCASE,
    IdAutoFacturacao TEXT(20) COLLATE NOCASE);
CREATE TABLE tb01Fornecedores (
    CodigoFornecedor TEXT(50) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(200) COLLATE NOCASE,
    CodigoPais TEXT(10) COLLATE NOCASE,
    CodigoProvincia TEXT(10) COLLATE NOCASE,
    CodigoMunicipio TEXT(10) COLLATE NOCASE,
    IdAutoFacturacao TEXT(20) COLLATE NOCASE);
INSERT INTO Tb00Paises VALUES ('AO', 'Angola');
INSERT INTO Tb00Provincias VALUES ('UIG', 'Uíge', 'AO');
INSERT INTO Tb00Municipios VALUES ('UIG16', 'Uíge', 'UIG');
INSERT INTO tb01CategoriaClientes VALUES ('NAC', 'Nacional');

-- Users (UtilizadorNaoIntegro)
CREATE TABLE Tb00TiposDeUtilizadores (
    CodigoTipoUtilizador TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE Tb00Utilizadores (
    NomeDeUsuario TEXT(50) COLLATE NOCASE PRIMARY KEY,
    NomeCompleto TEXT(200) COLLATE NOCASE,
    CodigoTipoUtilizador TEXT(20) COLLATE NOCASE);
INSERT INTO Tb00TiposDeUtilizadores VALUES ('ADMIN', 'Administrador');
INSERT INTO Tb00TiposDeUtilizadores VALUES ('SA', 'Super Administrador');

-- Taxes, products and sales (ProdutosInconsistentes, ImpostoAGT, PreencherColuna)
CREATE TABLE tb100Impostos (
    CodigoImposto TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE,
    CodigoCategoriaImposto TEXT(10) COLLATE NOCASE,
    Taxa DOUBLE);
CREATE TABLE tb100MotivosDeIsencao (
    CodigoMotivo TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(255) COLLATE NOCASE,
    Activo YESNO DEFAULT 0);
CREATE TABLE tb03Produtos (
    CodigoProduto TEXT(50) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(200) COLLATE NOCASE,
    CodigoDoImposto TEXT(20) COLLATE NOCASE,
    CodigoDoImpostoAGT TEXT(20) COLLATE NOCASE,
    CodigoMotivo TEXT(10) COLLATE NOCASE,
    TaxaDoImposto DOUBLE DEFAULT 0,
    DesignacaoDoMotivo TEXT(255) COLLATE NOCASE,
    NomeDoImposto TEXT(100) COLLATE NOCASE,
    CodigoCategoriaImpostoAGT TEXT(10) COLLATE NOCASE,
    CodigoTipoRetencao TEXT(20) COLLATE NOCASE,
    TaxaRetencaoNaFonte DOUBLE DEFAULT 0,
    CodigoTipoRetencaoAGT TEXT(20) COLLATE NOCASE,
    DescricaoRetencaoAGT TEXT(255) COLLATE NOCASE,
    Excluido YESNO DEFAULT 0);
CREATE TABLE tb03DetalheVendaMercadorias (
    Codigo INTEGER PRIMARY KEY AUTOINCREMENT,
    CodigoVenda TEXT(50) COLLATE NOCASE,
    CodigoProduto TEXT(50) COLLATE NOCASE,
    Quantidade DOUBLE,
    CodigoCategoriaImposto TEXT(10) COLLATE NOCASE);
INSERT INTO tb100Impostos VALUES ('NOR', 'IVA à taxa normal', 'IVA', 14);
INSERT INTO tb100Impostos VALUES ('ISE', 'Isento de IVA', 'IVA', 0);
INSERT INTO tb100Impostos VALUES ('NS', 'Não sujeito', 'NS', 0);
INSERT INTO tb100MotivosDeIsencao VALUES ('M00', 'Regime Transitório', 0);
INSERT INTO tb100MotivosDeIsencao VALUES ('M04', 'Regime Simplificado', 0);

-- Document series and AGT document types: the relation keeps the old name that
-- EditarAtributo drops (tb00SerieDeDocumentostb00TiposDocAGT)
CREATE TABLE tb100SerieDeDocumentos (
    CodigoSerie TEXT(50) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE tb100TiposDocAGT (
    CodigoTipoDocAGT TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE,
    CodigoSerieAplicacao TEXT(50) COLLATE NOCASE,
    CONSTRAINT [tb00SerieDeDocumentostb00TiposDocAGT] FOREIGN KEY (CodigoSerieAplicacao) REFERENCES tb100SerieDeDocumentos (CodigoSerie));

-- Configuration values (ActualizeAgora)
CREATE TABLE tbConfVariaveisstring (
    Nome TEXT(100) COLLATE NOCASE PRIMARY KEY,
    Valor TEXT(255) COLLATE NOCASE);
INSERT INTO tbConfVariaveisstring VALUES ('NomeDoMemento', '');
INSERT INTO tbConfVariaveisstring VALUES ('CodigigoDoMemento', '');

-- Cash registers of the day (ModuloCalvalor)
CREATE TABLE tb05CaixasIndividual (
    CodigoCaixa INTEGER PRIMARY KEY AUTOINCREMENT,
    NomeDeUsuario TEXT(50) COLLATE NOCASE,
    DataRegistoDiario DATETIME,
    EstaAberto YESNO DEFAULT 0);

-- Students with their pictures and salaries (frmBuscas, F0000_BANCO_DE_DADOS), and the product
-- data a workbook brings in (EmigracaoProdutos)
CREATE TABLE Alunos (
    Codigo INTEGER PRIMARY KEY,
    Nome TEXT(100) COLLATE NOCASE,
    EhEfectivo YESNO DEFAULT 0,
    Fotos LONGBINARY,
    Salario DOUBLE);
ALTER TABLE tb03Produtos ADD COLUMN Categoria TEXT(100) COLLATE NOCASE;
ALTER TABLE tb03Produtos ADD COLUMN PrecoDeCompra DOUBLE;
ALTER TABLE tb03Produtos ADD COLUMN MargemDeLucro DOUBLE;
ALTER TABLE tb03Produtos ADD COLUMN PrecoDeVenda DOUBLE;
ALTER TABLE tb03Produtos ADD COLUMN Quantidade DOUBLE;
ALTER TABLE tb03Produtos ADD COLUMN DataDeExpiracao DATETIME;

-- Dates stored, read and listed by F000DATAS (Module1's Escola.accdb)
CREATE TABLE TabelaData (
    Codigo INTEGER PRIMARY KEY AUTOINCREMENT,
    DataCompleta DATETIME);

-- Users' passwords, user types' rights, software modules and economic activities (Utilizador,
-- FrmUtilizadores, FrmDireitos, FrmDIreitosDaCategoria, FrmModulosSoftware, FrmUnivDoisAtributoString;
-- the licence screens read Tb00Modulos). Passwords and recovery words are SHA-256 hashes (hex).
ALTER TABLE Tb00Utilizadores ADD COLUMN Senha TEXT(64) COLLATE NOCASE;
ALTER TABLE Tb00Utilizadores ADD COLUMN PalavraDeRecuperacao TEXT(64) COLLATE NOCASE;
CREATE TABLE Tb00Modulos (
    CodigoModulo TEXT(10) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE Tb00Direitos (
    CodigoDireito TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE Tb00DireitosDosTipos (
    CodigoTipoUtilizador TEXT(20) COLLATE NOCASE,
    CodigoDireito TEXT(20) COLLATE NOCASE,
    PRIMARY KEY (CodigoTipoUtilizador, CodigoDireito));
CREATE TABLE tb100ActEncoAGT (
    CodigoDaActividadeEconomica TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(255) COLLATE NOCASE);

-- Signing heads, document headers, employee functions and categories (FrmChefeAssinante,
-- FrmModeloCabecalho, FrmFuncionarioFuncao, Frm02MenuCategorias)
CREATE TABLE tb00ModeloCabecalho (
    Codigo INTEGER PRIMARY KEY AUTOINCREMENT,
    CabecalhoA TEXT(255) COLLATE NOCASE,
    CabecalhoB TEXT(255) COLLATE NOCASE,
    CabecalhoC TEXT(255) COLLATE NOCASE,
    CabecalhoD TEXT(255) COLLATE NOCASE);
CREATE TABLE tb00ChefeAssinante (
    NomeDoChefe TEXT(200) COLLATE NOCASE PRIMARY KEY,
    CargoDoChefe TEXT(200) COLLATE NOCASE);
CREATE TABLE tb00FuncoesDeFuncionarios (
    CodigoFuncao TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);
CREATE TABLE tb00CategoriasDeFuncionarios (
    CodigoCategoria TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(100) COLLATE NOCASE);

-- Licences, the software's clients and the last login (LicencaControladorACC, ClienteDeSoftware,
-- ControladorDeData): empty, no licence, serial or key rows
CREATE TABLE tb00Licencas (
    Codigo INTEGER PRIMARY KEY AUTOINCREMENT,
    CodigoModulo TEXT(20) COLLATE NOCASE,
    Serial TEXT(255) COLLATE NOCASE,
    DataRegisto DATETIME,
    TempoDaChave INTEGER);
CREATE TABLE tb00ClientesDeSoftware (
    CodigoModulo TEXT(20) COLLATE NOCASE PRIMARY KEY,
    Designacao TEXT(200) COLLATE NOCASE,
    NifDoCliente TEXT(20) COLLATE NOCASE,
    Maximo INTEGER,
    Dias INTEGER,
    UsernameAtendente TEXT(50) COLLATE NOCASE);
CREATE TABLE tb00UltimoLogin (
    DataDoUltimoLogin DATETIME);
