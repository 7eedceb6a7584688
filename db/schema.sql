-- The tables of TicketsFabrica as the SQL Server replacement (stubs/StrataFrame/Data.vb) holds
-- them, in SQLite's dialect: column types and text lengths follow each business object's
-- CreateTableSchema and _FieldLengths. The replacement attaches this file again as dbo and as
-- RENTELIO, so dbo.spmarcf0 and RENTELIO.TABA_TICKETS_PRODUCCION name these tables.

-- dbo.spmarcf0
CREATE TABLE spmarcf0 (
    codmarc VARCHAR(5),
    desmarc VARCHAR(35),
    dcomarc VARCHAR(20),
    codclie DECIMAL,
    diamarc VARCHAR(2),
    diamaxi DECIMAL,
    diamini DECIMAL,
    pesmarc DECIMAL,
    pesmaxi DECIMAL,
    pesmini DECIMAL,
    lonmarc VARCHAR(8),
    porrech DECIMAL,
    codcpo DECIMAL,
    codnomi DECIMAL,
    grumarc VARCHAR(2),
    utlcapa DECIMAL,
    utlcapo DECIMAL,
    utltrip DECIMAL,
    utlscra DECIMAL,
    codcapa DECIMAL,
    exa_01_02 VARCHAR(2),
    exa_03_04 VARCHAR(2),
    exa_05_06 VARCHAR(2),
    exa_07_11 VARCHAR(5),
    exa_12_13 VARCHAR(2),
    exa_14_15 VARCHAR(2),
    formarc DECIMAL
);

-- dbo.personal
CREATE TABLE personal (
    cod_emp VARCHAR(6),
    apellido VARCHAR(20),
    nombre VARCHAR(20),
    fec_retiro DATETIME,
    nomespo VARCHAR(20),
    apeespo VARCHAR(20),
    traespo VARCHAR(25),
    trabuno VARCHAR(25),
    trabdos VARCHAR(25),
    trabtre VARCHAR(25),
    finiuno DATETIME,
    ffinuno DATETIME,
    finidos DATETIME,
    ffindos DATETIME,
    finitre DATETIME,
    ffintre DATETIME,
    puestra DECIMAL,
    nummesa DECIMAL,
    cod_aux VARCHAR(6),
    cod_comp DECIMAL,
    tip_nom DECIMAL,
    cod_sup VARCHAR(6)
);

-- dbo.sppuesf0
CREATE TABLE sppuesf0 (
    codpues DECIMAL,
    despues VARCHAR(25),
    ncopues VARCHAR(10),
    desoper VARCHAR(20),
    puestra VARCHAR(1),
    tipnomi DECIMAL,
    codtari DECIMAL,
    portari DECIMAL,
    sisprod BIT,
    siscons BIT,
    pdigemp BIT,
    pdigpeg BIT,
    pprnema DECIMAL,
    pprnemi DECIMAL,
    pigupue BIT,
    centcpa BIT,
    centcpo BIT,
    centtri BIT,
    actinve BIT,
    codince DECIMAL,
    porinse DECIMAL,
    porindi DECIMAL,
    scrapx VARCHAR(1),
    scraprx VARCHAR(1),
    scrapc VARCHAR(1),
    stspues VARCHAR(2)
);

-- RENTELIO.TABA_TICKETS_PRODUCCION
CREATE TABLE TABA_TICKETS_PRODUCCION (
    TICKETSID INTEGER PRIMARY KEY,
    NUMTICK INTEGER,
    FECTICK DATETIME,
    NUMEMPU DECIMAL,
    CODEMPE VARCHAR(6),
    NUMPEGA DECIMAL,
    CODEMPP VARCHAR(6),
    NUMSUPE VARCHAR(6),
    CODMARC VARCHAR(5),
    ARTICULO VARCHAR(20),
    PRONETA DECIMAL,
    RECCONC DECIMAL,
    RECPESC DECIMAL,
    RECDIAC DECIMAL,
    RECMONM DECIMAL,
    RECDIAM DECIMAL,
    MEDDIAM DECIMAL,
    MEDPESO DECIMAL,
    NUMRUED DECIMAL,
    PUESTRA INTEGER,
    NOMUSUA VARCHAR(10),
    HORATRA VARCHAR(8),
    FECHTRA DATETIME,
    STSTICK INTEGER,
    STSEXAC VARCHAR(1),
    PCNAME VARCHAR(50)
);
