-- TALVOVEX database: every table and column the program uses, and the rows it needs to start.
-- Run once on a new, empty catalog. Ids are written by the program (SISTEMA.TICKET), never IDENTITY.

CREATE TABLE dbo.SISTEMA (
    ID bigint NOT NULL PRIMARY KEY,
    TICKET bigint NOT NULL
);
CREATE TABLE dbo.VERSIONE (
    ID bigint NOT NULL PRIMARY KEY,
    VER_A int NULL,
    VER_B int NULL,
    VER_C int NULL,
    VER_D int NULL
);
CREATE TABLE dbo.PARAMETRI (
    ID bigint NOT NULL PRIMARY KEY
);
CREATE TABLE dbo.ELENCOFILE (
    ID nvarchar(50) NOT NULL PRIMARY KEY,
    FILENAME nvarchar(255) NULL,
    FILEEXTENSION nvarchar(20) NULL,
    CONTENUTO varbinary(max) NULL
);
GO

CREATE TABLE dbo.AI_RICLASSIFICAZIONI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_RIGA_IMPORTAZIONE bigint NULL,
    VERIFICATO bit NULL,
    DESCRIZIONE nvarchar(255) NULL,
    ID_PDC bigint NULL,
    ID_BPE_PC bigint NULL,
    CE bit NULL,
    SP bit NULL,
    AI_POWERED bit NULL,
    CONTROLLARE bit NULL
);
CREATE TABLE dbo.AZIENDE (
    ID bigint NOT NULL PRIMARY KEY,
    AZIENDA nvarchar(200) NULL,
    CARTELLA_PREDEFINITA nvarchar(260) NULL,
    ID_TEMPLATE bigint NULL,
    IDCODE nvarchar(10) NULL,
    ID_BPE_VER bigint NULL,
    PAR01 nvarchar(255) NULL,
    PAR02 nvarchar(255) NULL,
    PAR03 nvarchar(255) NULL,
    PAR04 nvarchar(255) NULL,
    ID_IMPORTATORE bigint NULL
);
CREATE TABLE dbo.BILANCI_SEMP (
    ID bigint NOT NULL PRIMARY KEY,
    ID_AZIENDA bigint NULL,
    DATA datetime NULL,
    ANNO smallint NULL,
    IDCODE nvarchar(10) NULL
);
CREATE TABLE dbo.BILANCI_SEMP_RIGHE (
    ID bigint NOT NULL PRIMARY KEY,
    ID_BILANCIO bigint NULL,
    RIGA smallint NULL,
    DESCRIZIONE nvarchar(500) NULL,
    CORRENTE decimal(18,4) NULL,
    PRECEDENTE decimal(18,4) NULL,
    NOTE nvarchar(max) NULL,
    TAG_XBRL nvarchar(255) NULL
);
CREATE TABLE dbo.BPE_CAT (
    ID bigint NOT NULL PRIMARY KEY,
    CATEGORIA nvarchar(200) NULL,
    CE bit NULL,
    SP bit NULL,
    ID_BPE_VER bigint NULL,
    ORDINE int NULL
);
CREATE TABLE dbo.BPE_PC (
    ID bigint NOT NULL PRIMARY KEY,
    RIC4DIR nvarchar(50) NULL,
    CONTO nvarchar(50) NULL,
    DESCRIZIONE nvarchar(200) NULL,
    TIPO nvarchar(10) NULL,
    ID_CAT bigint NULL,
    CE bit NULL,
    SP bit NULL,
    IMPORTO decimal(18,4) NULL,
    BUDGET bit NULL,
    FLG01 bit NULL,
    FLG02 bit NULL,
    FLG03 bit NULL,
    FLG04 bit NULL,
    FLG05 bit NULL,
    ID01 bigint NULL,
    ID02 bigint NULL,
    ID03 bigint NULL,
    ID_BPE_VER bigint NULL,
    ORDINE int NULL,
    PREVISIONALE bit NULL
);
CREATE TABLE dbo.BPE_VER (
    ID bigint NOT NULL PRIMARY KEY,
    DESCRIZIONE nvarchar(200) NULL,
    IDCODE nvarchar(10) NULL,
    PREDEFINITO bit NULL,
    ORD_CE int NULL,
    ORD_SP int NULL,
    STANDARD bit NULL
);
CREATE TABLE dbo.BUDGET (
    ID bigint NOT NULL PRIMARY KEY,
    ID_AZIENDA bigint NULL,
    ANNO smallint NULL,
    FLG01 bit NULL,
    FLG02 bit NULL,
    ID01 bigint NULL,
    ID02 bigint NULL,
    IDCODE nvarchar(10) NULL
);
CREATE TABLE dbo.BUDGET_RIGHE (
    ID bigint NOT NULL PRIMARY KEY,
    ID_BUDGET bigint NULL,
    ID_BPE_PC bigint NULL,
    M01 decimal(18,4) NULL,
    M02 decimal(18,4) NULL,
    M03 decimal(18,4) NULL,
    M04 decimal(18,4) NULL,
    M05 decimal(18,4) NULL,
    M06 decimal(18,4) NULL,
    M07 decimal(18,4) NULL,
    M08 decimal(18,4) NULL,
    M09 decimal(18,4) NULL,
    M10 decimal(18,4) NULL,
    M11 decimal(18,4) NULL,
    M12 decimal(18,4) NULL,
    IMPORTO decimal(18,4) NULL,
    FL01 bit NULL,
    FL02 bit NULL,
    ID01 bigint NULL,
    ID02 bigint NULL
);
CREATE TABLE dbo.ELABORAZIONI (
    ID bigint NOT NULL PRIMARY KEY,
    DATA datetime NULL,
    DESCRIZIONE nvarchar(200) NULL,
    CE bit NULL,
    SP bit NULL,
    IDCODE nvarchar(10) NULL
);
CREATE TABLE dbo.ELABORAZIONI_RIGHE (
    ID bigint NOT NULL PRIMARY KEY,
    ID_ELABORAZIONE bigint NULL,
    ID_BPE_PC bigint NULL,
    IMPORTO decimal(18,4) NULL,
    VALORE decimal(18,4) NULL,
    DARE decimal(18,4) NULL,
    AVERE decimal(18,4) NULL
);
CREATE TABLE dbo.FILESTORAGE (
    ID nvarchar(50) NOT NULL PRIMARY KEY,
    NOME_FILE nvarchar(255) NULL,
    CONTENUTO varbinary(max) NULL,
    TIPO nvarchar(10) NULL,
    ESTENSIONE nvarchar(20) NULL
);
CREATE TABLE dbo.IMPORTATORI (
    ID bigint NOT NULL PRIMARY KEY,
    IDCODE nvarchar(10) NULL,
    DESCRIZIONE nvarchar(200) NULL,
    CODICE nvarchar(50) NULL,
    ATTIVO bit NULL,
    ANNOTAZIONI nvarchar(max) NULL
);
CREATE TABLE dbo.IMPORTAZIONI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_AZIENDA bigint NULL,
    ID_TEMPLATE bigint NULL,
    DATA datetime NULL,
    DESCRIZIONE nvarchar(200) NULL,
    CE bit NULL,
    SP bit NULL,
    CE_ELABORABILE bit NULL,
    SP_ELABORABILE bit NULL,
    CE_ELABORATO bit NULL,
    SP_ELABORATO bit NULL,
    SP_QUADRATO bit NULL,
    IDCODE nvarchar(10) NULL
);
CREATE TABLE dbo.IMPORTAZIONI_RIGHE (
    ID bigint NOT NULL PRIMARY KEY,
    ID_IMPORTAZIONE bigint NULL,
    CONTO nvarchar(50) NULL,
    ABBINATO bit NULL,
    DESCRIZIONE nvarchar(255) NULL,
    IMPORTO decimal(18,4) NULL,
    ID_BPE_PC bigint NULL,
    CE bit NULL,
    SP bit NULL,
    DARE decimal(18,4) NULL,
    AVERE decimal(18,4) NULL,
    VALORE decimal(18,4) NULL,
    FLAG bit NULL,
    AI_POWERED bit NULL
);
CREATE TABLE dbo.LICENZE (
    ID bigint NOT NULL PRIMARY KEY,
    IDCODE nvarchar(10) NULL,
    SCADENZA datetime NULL,
    SCADUTO bit NULL,
    UTENZA nvarchar(100) NULL,
    VERSIONE nvarchar(50) NULL,
    DATA datetime NULL,
    AUTH_IDCODE nvarchar(10) NULL,
    AUTH_UTENZA nvarchar(100) NULL,
    ACC_Q bit NULL,
    CODICEGUID nvarchar(36) NULL
);
CREATE TABLE dbo.LICENZE_AUTORIZZATI (
    ID bigint NOT NULL PRIMARY KEY,
    IDCODE nvarchar(10) NULL,
    CODICEGUID nvarchar(36) NULL,
    UTENZA nvarchar(100) NULL
);
CREATE TABLE dbo.LICENZE_HWID (
    ID bigint NOT NULL PRIMARY KEY,
    IDCODE nvarchar(10) NULL,
    HWID nvarchar(64) NULL,
    AGGIORNAMENTO bit NULL,
    DATA_RILASCIO datetime NULL,
    DATA_AGGIORNAMENTO datetime NULL,
    LICENZA nvarchar(max) NULL,
    PCP bit NULL
);
CREATE TABLE dbo.MODELLI (
    ID nvarchar(7) NOT NULL PRIMARY KEY,
    DATA datetime NULL,
    DESCRIZIONE nvarchar(50) NULL,
    VERSIONE nvarchar(50) NULL,
    NOME_FILE nvarchar(100) NULL,
    TIPOLOGIA nvarchar(100) NULL,
    ALIMENTABILE bit NULL,
    STATO bit NULL,
    TIPOLOGIA_MODELLO bigint NULL,
    EXCEL bit NULL,
    OPZIONE nvarchar(100) NULL,
    ID_VERSIONE bigint NULL
);
CREATE TABLE dbo.MODELLI_AV (
    ID bigint NOT NULL PRIMARY KEY,
    IDCODE nvarchar(10) NULL,
    CODICE nvarchar(7) NULL,
    DATA datetime NULL,
    DESCRIZIONE nvarchar(50) NULL,
    VERSIONE nvarchar(50) NULL,
    NOME_FILE nvarchar(100) NULL,
    TIPOLOGIA nvarchar(100) NULL,
    LICENZA bit NULL,
    ALIMENTABILE bit NULL,
    EXCEL bit NULL
);
CREATE TABLE dbo.PREVISIONALI_FIN_BANCA (
    ID bigint NOT NULL PRIMARY KEY,
    DESCRIZIONE nvarchar(200) NULL,
    ID_AZIENDA bigint NULL,
    IDCODE nvarchar(10) NULL,
    DATA_INIZIALE datetime NULL,
    DATA_FINALE datetime NULL,
    ATTIVO bit NULL
);
CREATE TABLE dbo.PREVISIONALI_FIN_BANCA_ANNI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_PREVISIONALI_FIN_BANCA bigint NULL,
    ID_AZIENDA bigint NULL,
    ANNO smallint NULL,
    IDCODE nvarchar(10) NULL,
    TOT_QUOTA_CAPITALE decimal(18,4) NULL,
    TOT_ONERI_FINANZIARI decimal(18,4) NULL
);
CREATE TABLE dbo.PREVISIONALI_FIN_BANCA_DATI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_PREVISIONALE_FIN_BANCA bigint NULL,
    ID_AZIENDA bigint NULL,
    ANNO smallint NULL,
    MESE nvarchar(3) NULL,
    DATA int NULL,
    QUOTA_CAPITALE decimal(18,4) NULL,
    ONERI_FINANZIARI decimal(18,4) NULL
);
CREATE TABLE dbo.PREVISIONALI_TRIB (
    ID bigint NOT NULL PRIMARY KEY,
    DESCRIZIONE nvarchar(200) NULL,
    ID_AZIENDA bigint NULL,
    IDCODE nvarchar(10) NULL,
    DATA_INIZIALE datetime NULL,
    DATA_FINALE datetime NULL
);
CREATE TABLE dbo.PREVISIONALI_TRIB_ANNI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_PREVISIONALI_TRIB bigint NULL,
    ID_AZIENDA bigint NULL,
    ANNO smallint NULL,
    IDCODE nvarchar(10) NULL,
    TOT_QUOTA_CAPITALE decimal(18,4) NULL,
    TOT_SAN_INT decimal(18,4) NULL
);
CREATE TABLE dbo.PREVISIONALI_TRIB_DATI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_PREVISIONALE_TRIB bigint NULL,
    ID_AZIENDA bigint NULL,
    ANNO smallint NULL,
    MESE nvarchar(3) NULL,
    DATA int NULL,
    QUOTA_CAPITALE decimal(18,4) NULL,
    SAN_INT decimal(18,4) NULL
);
CREATE TABLE dbo.PREVISIONALI_ECONOMICI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_AZIENDA bigint NULL,
    ID_BPE_PC bigint NULL,
    ANNO smallint NULL,
    CONSUNTIVO decimal(18,4) NULL,
    PREVISIONALE decimal(18,4) NULL,
    TOTALE decimal(18,4) NULL,
    SCOSTAMENTO decimal(18,4) NULL,
    SCOSTAMENTO_P smallint NULL,
    ID_ESPORTAZIONE bigint NULL,
    DATA_ESPORTAZIONE datetime NULL,
    IDCODE nvarchar(10) NULL,
    PREVISIONALE_TOTALE decimal(18,4) NULL
);
CREATE TABLE dbo.PREVISIONALI_ECONOMICI_DATI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_PREVISIONALE bigint NULL,
    ID_AZIENDA bigint NULL,
    ID_BPE_PC bigint NULL,
    ANNO smallint NULL,
    MESE nvarchar(3) NULL,
    DATA int NULL,
    IMPORTO decimal(18,4) NULL
);
CREATE TABLE dbo.REPORT_RICLASSIFICAZIONI (
    ID bigint NOT NULL PRIMARY KEY,
    ID_REPORT bigint NULL,
    ID_BPE_PC bigint NULL,
    CONTO nvarchar(50) NULL,
    DESCRIZIONE nvarchar(255) NULL,
    CONTENUTO nvarchar(3) NULL,
    VALORE4 decimal(18,4) NULL,
    VALORE3 decimal(18,4) NULL,
    VALORE2 decimal(18,4) NULL,
    VALORE1 decimal(18,4) NULL,
    VALORE0 decimal(18,4) NULL
);
CREATE TABLE dbo.SYS_PACKAGES (
    ID bigint NOT NULL PRIMARY KEY,
    CODICE nvarchar(5) NULL,
    DESCRIZIONE nvarchar(200) NULL,
    CONTROLLA_PACKAGE bit NULL,
    ID_PACKAGE_DIPENDENZA bigint NULL,
    FILES smallint NULL,
    RIAVVIA bit NULL,
    SVUOTA_DIRECTORY bit NULL
);
CREATE TABLE dbo.SYS_PACKAGES_DONE (
    ID bigint NOT NULL PRIMARY KEY,
    HWID nvarchar(64) NULL,
    ID_PACKAGE bigint NULL
);
CREATE TABLE dbo.SYS_PACKAGES_LISTA (
    ID bigint NOT NULL PRIMARY KEY,
    HWID nvarchar(64) NULL,
    ID_PACKAGE bigint NULL
);
CREATE TABLE dbo.TEMPLATE (
    ID bigint NOT NULL PRIMARY KEY,
    DESCRIZIONE nvarchar(200) NULL,
    GENERALE bit NULL,
    AZIENDALE bit NULL,
    ID_AZIENDA bigint NULL,
    AC bit NULL,
    IDCODE nvarchar(10) NULL,
    MASTER bit NULL
);
CREATE TABLE dbo.TEMPLATE_RIGHE (
    ID bigint NOT NULL PRIMARY KEY,
    ID_TEMPLATE bigint NULL,
    CONTO nvarchar(50) NULL,
    DESCRIZIONE nvarchar(255) NULL,
    ID_PC_BPEXCEL bigint NULL,
    NOTE nvarchar(max) NULL,
    INVERTI_SEGNO bit NULL,
    ID_IMPORTAZIONE bigint NULL
);
CREATE TABLE dbo.TIPOLOGIA_MODELLI (
    ID bigint NOT NULL PRIMARY KEY,
    DESCRIZIONE nvarchar(200) NULL,
    TIPOLOGIA nvarchar(100) NULL,
    EXCEL bit NULL,
    ALIMENTABILI bit NULL
);
GO

-- TICKET is the last id the rows below use, so GetNextTicket hands out ids past them.
INSERT INTO dbo.SISTEMA (ID, TICKET) VALUES (1, 9);
INSERT INTO dbo.VERSIONE (ID, VER_A, VER_B, VER_C, VER_D) VALUES (1, 1, 0, 0, 0);
-- The standard chart of accounts (version 1, "Piano base" of a new company) and one model type.
INSERT INTO dbo.BPE_VER (ID, DESCRIZIONE, IDCODE, PREDEFINITO, ORD_CE, ORD_SP, STANDARD) VALUES (1, N'PIANO DEI CONTI BPEXCEL', N'', 1, 20, 20, 1);
INSERT INTO dbo.BPE_CAT (ID, CATEGORIA, CE, SP, ID_BPE_VER, ORDINE) VALUES (2, N'Conto Economico', 1, 0, 1, 10);
INSERT INTO dbo.BPE_CAT (ID, CATEGORIA, CE, SP, ID_BPE_VER, ORDINE) VALUES (3, N'Attività', 0, 1, 1, 20);
INSERT INTO dbo.BPE_CAT (ID, CATEGORIA, CE, SP, ID_BPE_VER, ORDINE) VALUES (4, N'Passività', 0, 1, 1, 30);
INSERT INTO dbo.BPE_PC (ID, RIC4DIR, CONTO, DESCRIZIONE, TIPO, ID_CAT, CE, SP, IMPORTO, BUDGET, FLG01, FLG02, FLG03, FLG04, FLG05, ID01, ID02, ID03, ID_BPE_VER, ORDINE, PREVISIONALE) VALUES (5, N'', N'0701', N'Ricavi delle vendite', N'AVERE', 2, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 1, 10, 1);
INSERT INTO dbo.BPE_PC (ID, RIC4DIR, CONTO, DESCRIZIONE, TIPO, ID_CAT, CE, SP, IMPORTO, BUDGET, FLG01, FLG02, FLG03, FLG04, FLG05, ID01, ID02, ID03, ID_BPE_VER, ORDINE, PREVISIONALE) VALUES (6, N'', N'0801', N'Costi per servizi', N'DARE', 2, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 1, 20, 0);
INSERT INTO dbo.BPE_PC (ID, RIC4DIR, CONTO, DESCRIZIONE, TIPO, ID_CAT, CE, SP, IMPORTO, BUDGET, FLG01, FLG02, FLG03, FLG04, FLG05, ID01, ID02, ID03, ID_BPE_VER, ORDINE, PREVISIONALE) VALUES (7, N'', N'0101', N'Cassa e banche', N'ATTIVO', 3, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 10, 0);
INSERT INTO dbo.BPE_PC (ID, RIC4DIR, CONTO, DESCRIZIONE, TIPO, ID_CAT, CE, SP, IMPORTO, BUDGET, FLG01, FLG02, FLG03, FLG04, FLG05, ID01, ID02, ID03, ID_BPE_VER, ORDINE, PREVISIONALE) VALUES (8, N'', N'0201', N'Capitale sociale', N'PASSIVO', 4, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 20, 0);
INSERT INTO dbo.TIPOLOGIA_MODELLI (ID, DESCRIZIONE, TIPOLOGIA, EXCEL, ALIMENTABILI) VALUES (9, N'Modello Excel', N'EXCEL', 1, 1);
GO
