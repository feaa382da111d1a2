CREATE TABLE [dbo].[Regioni] (
    [CodRegione]  char(2)     NOT NULL PRIMARY KEY,
    [NomeRegione] varchar(50) NOT NULL
);
