CREATE TABLE [dbo].[Anagrafica] (
    [ID]            int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cognome]       varchar(50)       NOT NULL,
    [Nome]          varchar(50)       NOT NULL,
    [CodiceFiscale] char(16)          NOT NULL,
    [DataNascita]   date              NOT NULL,
    [Note]          nvarchar(200)     NULL
);
