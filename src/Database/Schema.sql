-- Tables and views that the front end reads and writes, in T-SQL; run as batches split at GO.
CREATE TABLE tbl_Funcionarios (
    intId INT NOT NULL PRIMARY KEY,
    intNumeroInterno INT NOT NULL,
    stringNome NVARCHAR(100) NOT NULL,
    intPin INT NOT NULL,
    bitDiasAcessoSegundaFeira BIT NOT NULL,
    bitDiasAcessoTercaFeira BIT NOT NULL,
    bitDiasAcessoQuartaFeira BIT NOT NULL,
    bitDiasAcessoQuintaFeira BIT NOT NULL,
    bitDiasAcessoSextaFeira BIT NOT NULL,
    bitDiasAcessoSabado BIT NOT NULL,
    bitDiasAcessoDomingo BIT NOT NULL
)
GO
CREATE TABLE tbl_ConfiguracoesFrontEndMaquina (
    intIdMaquina INT NOT NULL PRIMARY KEY,
    intCodigoAdminFrontOffice INT NOT NULL
)
GO
CREATE TABLE tbl_Artigos (
    intId INT NOT NULL PRIMARY KEY,
    stringNome NVARCHAR(100) NOT NULL,
    stringCaminhoImagem NVARCHAR(255) NOT NULL
)
GO
-- The slots of each machine and the item each one holds.
CREATE TABLE tbl_PosicoesMaquina (
    intIdMaquina INT NOT NULL,
    intSelecao INT NOT NULL,
    intIdArtigo INT NOT NULL REFERENCES tbl_Artigos (intId),
    intQtdMaxPosicao INT NOT NULL,
    PRIMARY KEY (intIdMaquina, intSelecao)
)
GO
-- How many of each item an employee may take per day and per month.
CREATE TABLE tbl_QuotasFuncionarios (
    intIdUser INT NOT NULL REFERENCES tbl_Funcionarios (intId),
    intIdArtigo INT NOT NULL REFERENCES tbl_Artigos (intId),
    intQtdMaxDia INT NOT NULL,
    intQtdMaxMes INT NOT NULL,
    PRIMARY KEY (intIdUser, intIdArtigo)
)
GO
-- intSinal is 1 for a restock and -1 for a withdrawal.
CREATE TABLE mov_MovimentosMaquina (
    dtmDataMovimento DATETIME NOT NULL,
    intIdMaq INT NOT NULL,
    intPosicao INT NOT NULL,
    intIdUser INT NOT NULL,
    intQtd INT NOT NULL,
    intIdArtigo INT NOT NULL,
    intSinal INT NOT NULL
)
GO
CREATE VIEW view_Gest_MovimentosMaquina_StockPorPosicao AS
SELECT p.intIdMaquina, p.intSelecao, p.intIdArtigo, p.intQtdMaxPosicao,
    COALESCE((SELECT SUM(m.intQtd * m.intSinal) FROM mov_MovimentosMaquina m
        WHERE m.intIdMaq = p.intIdMaquina AND m.intPosicao = p.intSelecao), 0) AS stockAtual
FROM tbl_PosicoesMaquina p
GO
-- Today's balances of each employee for each item that a machine holds.
CREATE VIEW view_Front_QtdDisponivel AS
SELECT q.intIdUser, s.intIdMaquina, q.intIdArtigo, a.stringNome, a.stringCaminhoImagem,
    q.intQtdMaxDia AS QtdMaxDia,
    q.intQtdMaxDia - COALESCE((SELECT SUM(m.intQtd) FROM mov_MovimentosMaquina m
        WHERE m.intIdUser = q.intIdUser AND m.intIdArtigo = q.intIdArtigo AND m.intSinal = -1
        AND YEAR(m.dtmDataMovimento) = YEAR(GETDATE()) AND MONTH(m.dtmDataMovimento) = MONTH(GETDATE())
        AND DAY(m.dtmDataMovimento) = DAY(GETDATE())), 0) AS SaldoDia,
    q.intQtdMaxMes - COALESCE((SELECT SUM(m.intQtd) FROM mov_MovimentosMaquina m
        WHERE m.intIdUser = q.intIdUser AND m.intIdArtigo = q.intIdArtigo AND m.intSinal = -1
        AND YEAR(m.dtmDataMovimento) = YEAR(GETDATE()) AND MONTH(m.dtmDataMovimento) = MONTH(GETDATE())), 0) AS SaldoMes,
    s.StockMaquina,
    YEAR(GETDATE()) AS ano, MONTH(GETDATE()) AS mes, DAY(GETDATE()) AS dia
FROM tbl_QuotasFuncionarios q
JOIN tbl_Artigos a ON a.intId = q.intIdArtigo
JOIN (SELECT intIdMaquina, intIdArtigo, SUM(stockAtual) AS StockMaquina
    FROM view_Gest_MovimentosMaquina_StockPorPosicao
    GROUP BY intIdMaquina, intIdArtigo) s ON s.intIdArtigo = q.intIdArtigo
GO
