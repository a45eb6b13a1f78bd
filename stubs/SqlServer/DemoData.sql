-- Demo data for the SQL Server stand-in: machine 1, an employee allowed on every day and one barred
-- on every day, four items in four slots (the fourth without stock) and restocks that fill the
-- slots part way. The README lists the codes and PINs.
INSERT INTO tbl_ConfiguracoesFrontEndMaquina (intIdMaquina, intCodigoAdminFrontOffice) VALUES (1, 9999);
GO
INSERT INTO tbl_Funcionarios VALUES (1, 100, 'Ana Sousa', 1234, 1, 1, 1, 1, 1, 1, 1);
INSERT INTO tbl_Funcionarios VALUES (2, 200, 'Rui Costa', 4321, 0, 0, 0, 0, 0, 0, 0);
GO
INSERT INTO tbl_Artigos VALUES (1, 'Luvas de Proteção', 'luvas.png');
INSERT INTO tbl_Artigos VALUES (2, 'Óculos de Proteção', 'oculos.png');
INSERT INTO tbl_Artigos VALUES (3, 'Máscara FFP2', 'mascara.png');
INSERT INTO tbl_Artigos VALUES (4, 'Protetores Auriculares', 'protetores.png');
GO
INSERT INTO tbl_PosicoesMaquina VALUES (1, 1, 1, 10);
INSERT INTO tbl_PosicoesMaquina VALUES (1, 2, 2, 8);
INSERT INTO tbl_PosicoesMaquina VALUES (1, 3, 3, 12);
INSERT INTO tbl_PosicoesMaquina VALUES (1, 4, 4, 6);
GO
INSERT INTO tbl_QuotasFuncionarios VALUES (1, 1, 3, 20);
INSERT INTO tbl_QuotasFuncionarios VALUES (1, 2, 2, 10);
INSERT INTO tbl_QuotasFuncionarios VALUES (1, 3, 5, 30);
INSERT INTO tbl_QuotasFuncionarios VALUES (1, 4, 1, 5);
INSERT INTO tbl_QuotasFuncionarios VALUES (2, 1, 3, 20);
GO
INSERT INTO mov_MovimentosMaquina VALUES (GETDATE(), 1, 1, 1, 6, 1, 1);
INSERT INTO mov_MovimentosMaquina VALUES (GETDATE(), 1, 2, 1, 2, 2, 1);
INSERT INTO mov_MovimentosMaquina VALUES (GETDATE(), 1, 3, 1, 9, 3, 1);
GO
