-- DbBookRev: the database of Book Revolution, as the data layer, the program and the
-- backup part (SqlBackup) use it. Columns and their order follow the data layer's Mapping _GetSchema builders (every
-- _InsertMassivo bulk copy fills columns by position); the tables only the program and SqlBackup name carry the
-- columns their SQL uses. Run it batch by batch at the GO lines, starting in master:
--   the SQL Server stand-in runs it on its first start: SqlServer --data DIR --init DbBookRev.sql
-- The install stays unregistered: APP_CONFIG has no serial, machine code or unlock code; IdCliente -1 and
-- Key 'N' (not bought) make the first start offer the purchase and open the registration card.
CREATE DATABASE DbBookRev
GO
USE DbBookRev
GO

-- customers; CODCLI given by the program (MAX+1)
CREATE TABLE [dbo].[ANACLI0F] (
    [CODCLI] int NOT NULL PRIMARY KEY,
    [CODENT] int,
    [NOME] varchar(255),
    [TEL] varchar(255),
    [TEL2] varchar(255),
    [Fax] varchar(255),
    [INDI] varchar(255),
    [COMUNE] varchar(255),
    [PRO] varchar(255),
    [CAP] varchar(255),
    [CODFIS] varchar(255),
    [PIVA] varchar(255),
    [SCONTO] float,
    [TIPOPAG] varchar(255),
    [TIPOCLI] varchar(255),
    [NOTE] varchar(max),
    [TIPO] varchar(255),
    [SPESEFATT] float,
    [SPESERESO] float,
    [INTERNET] varchar(255),
    [EMAIL] varchar(255),
    [Sconto1] float,
    [Sconto2] float,
    [Sconto3] float,
    [EIMPANT1] float,
    [EIMPANT2] float,
    [EIMPANT3] float,
    [DATANT1] datetime,
    [DATANT2] datetime,
    [DATANT3] datetime,
    [Caparra] float,
    [RicevutoCedola1] bit,
    [RicevutoCedola2] bit,
    [CopertinaLibri] bit
)
GO
-- distributors; codes over 100000 come from the web import
CREATE TABLE [dbo].[ANADIS0F] (
    [UTENTE] varchar(255),
    [ANN] varchar(255),
    [CODICE] int NOT NULL PRIMARY KEY,
    [CODAGG] int,
    [DESCRI] varchar(255),
    [INDI] varchar(255),
    [CAP] varchar(255),
    [COMUNE] varchar(255),
    [PRO] varchar(255),
    [TEL] varchar(255),
    [TEL2] varchar(255),
    [FAX] varchar(255),
    [EMAIL] varchar(255),
    [FLAG_DG] varchar(255),
    [ADOZ] int,
    [DATA] datetime,
    [GGAPER1] bit,
    [GGAPER2] bit,
    [GGAPER3] bit,
    [GGAPER4] bit,
    [GGAPER5] bit,
    [GGAPER6] bit,
    [GGAPER7] bit,
    [MATTINADAL] varchar(255),
    [MATTINAAL] varchar(255),
    [POMERIGGIODAL] varchar(255),
    [POMERIGGIOAL] varchar(255),
    [INTERNET] varchar(255),
    [MEMO] varchar(max),
    [DISPRO] varchar(255),
    [CodCli] varchar(255),
    [CdPar] int,
    [FLAGSTA] varchar(255)
)
GO
-- adoptions (school x book); legacy widths from the Mapping comments
CREATE TABLE [dbo].[ANADO0F] (
    [ANN] varchar(2),
    [NPROG] int,
    [CODSCU] int,
    [CODLIB] int,
    [CODED] int,
    [CLASSE] varchar(1),
    [SEZ] varchar(1),
    [SPE] int,
    [ADOZ] varchar(12),
    [PAGINA] int,
    [EDISCU] int,
    [TIPO] varchar(1),
    [STAMPATO] varchar(1),
    [RAG] varchar(50),
    [ANNOADO] varchar(2),
    [FLAG] bit,
    [Possesso] varchar(1),
    [Consigliato] varchar(1),
    [Tipologia] varchar(1),
    [IdAdozioni] int
)
GO
-- institutions; legacy widths from the Mapping comments
CREATE TABLE [dbo].[ANAENT0F] (
    [CODENT] int NOT NULL PRIMARY KEY,
    [ENTE] varchar(40),
    [CAP] varchar(5),
    [INDI] varchar(40),
    [COMUNE] varchar(30),
    [PRO] varchar(2),
    [TEL] varchar(12),
    [TEL2] varchar(10),
    [FAX] varchar(12),
    [EMAIL] varchar(30),
    [SCONTO1] int,
    [SCONTO2] int,
    [SCONTO3] int
)
GO
-- agents
CREATE TABLE [dbo].[ANAGEN0F] (
    [ANN] varchar(255),
    [AGENTE] int,
    [SIGLA] varchar(255),
    [CODCLI] varchar(255),
    [DESCRI] varchar(255),
    [INDI] varchar(255),
    [CAP] varchar(255),
    [COMUNE] varchar(255),
    [PRO] varchar(255),
    [TEL] varchar(255),
    [TEL2] varchar(255),
    [FAX] varchar(255),
    [EMAIL] varchar(255),
    [FLAG_DG] varchar(255),
    [ADOZ] float,
    [DATA] datetime,
    [CODAGG] int,
    [INTERNET] varchar(255),
    [MEMO] varchar(max)
)
GO
-- specialisations; Cod is written by the program
CREATE TABLE [dbo].[ANASPE0F] (
    [Cod] int,
    [SPE] varchar(255),
    [sperimentazione] varchar(255),
    [specializzazione] varchar(255),
    [Descri] varchar(255)
)
GO
-- company settings, one row
CREATE TABLE [dbo].[ANAZI00F] (
    [PLIBRO] int,
    [PPROF] int,
    [CODRED] int,
    [PEDIT] int,
    [PSCUO] int,
    [PADOZ] int,
    [PMAT] int,
    [PDIST] int,
    [PISTITU] int,
    [PSPEC] int,
    [PGRU] int,
    [PBUONI] int,
    [PCLIENTI] int,
    [PSCBUO] int,
    [PMOMA] float,
    [PMATINS] int,
    [PINC] int,
    [PMAGA] int,
    [SMaga] int,
    [PENTI] int,
    [PCLIPRE] int,
    [PPROPRE] int,
    [NUM_DOC] int,
    [ANNO] varchar(255),
    [UTENTE] varchar(255),
    [PATH] varchar(255),
    [PSWSCAR] varchar(255),
    [NDOCSCA] varchar(255),
    [NCOPIE] varchar(255),
    [QTAVEND] varchar(255),
    [CARRIC] varchar(255),
    [ADOPROV] varchar(255),
    [P] varchar(255),
    [CODCLI] varchar(255),
    [CITTADO] varchar(255),
    [GGORDINI] varchar(255),
    [DESORDINI] varchar(255),
    [CODCRED] int,
    [PCOLLA] int,
    [COMPILAT] varchar(255),
    [PRESTAMP] varchar(255),
    [PBOLL] float,
    [PFTSOSP] int,
    [STAMPARAGS] varchar(255),
    [COPIEFAT] float,
    [SPESEXFATT] float,
    [NCF] float,
    [NCC] float,
    [BOLSOS] float,
    [FATT] float,
    [A1] varchar(255),
    [A2] varchar(255),
    [PIVA] varchar(255),
    [ANN] varchar(255),
    [CODAZI] varchar(255),
    [RAGSOC] varchar(255),
    [SESSO] varchar(255),
    [NOME] varchar(255),
    [INDAN] varchar(255),
    [LOCAN] varchar(255),
    [CAPAN] float,
    [PROAN] varchar(255),
    [INDFI] varchar(255),
    [LOCFI] varchar(255),
    [CAPFI] float,
    [PROFI] varchar(255),
    [DATANAS] datetime,
    [LUOGONAS] varchar(255),
    [PROVNAS] varchar(255),
    [CODFIS] varchar(255),
    [PARTIVA] varchar(255),
    [NATGIU] varchar(255),
    [ATTIVESERC] varchar(255),
    [TIPCO] varchar(255),
    [CATAZI] varchar(255),
    [NPRMC] float,
    [PAGLG] float,
    [RIGALG] float,
    [DATALG] datetime,
    [PROGLG] float,
    [NMOV] float,
    [NCODCLIFO] float,
    [IE] varchar(255),
    [RAPCOGN] varchar(255),
    [RAPNOM] varchar(255),
    [RAPDATANAS] datetime,
    [RAPLUOGONA] varchar(255),
    [RAPCODFIS] varchar(255),
    [RAPINDAN] varchar(255),
    [RAPCAPAN] float,
    [RAPLOCAN] varchar(255),
    [RAPPROVAN] varchar(255),
    [ANNOSCO] varchar(255),
    [ADOLET] varchar(255),
    [ADOSTA] varchar(255),
    [SEZ1] int,
    [SEZTOT] int,
    [DESSAGGI] varchar(255),
    [INTERNET] varchar(255),
    [EMAIL] varchar(255),
    [IMPEXE] varchar(255),
    [IMPDAT] varchar(255),
    [EXPORDAT] varchar(255),
    [EXPORTXT] varchar(255),
    [Adegua] int,
    [Adegua2008] int,
    [ProgOrdPBM] int
)
GO
-- publishers; CODED duplicates are tolerated by the program
CREATE TABLE [dbo].[ANEDI0F] (
    [UTENTE] varchar(255),
    [CODED] int,
    [CODAGG] int,
    [CODEDV] int,
    [DATA] datetime,
    [SIGLA] varchar(255),
    [EDITORE] varchar(255),
    [GESTITO] bit,
    [DISTRIB] float,
    [AGENTE] float,
    [CODEDALT] int,
    [RAGGEDI] int,
    [CODCLI] varchar(255),
    [INDI] varchar(255),
    [COMUNE] varchar(255),
    [CAP] varchar(255),
    [PRO] varchar(255),
    [TEL] varchar(255),
    [TEL2] varchar(255),
    [FAX] varchar(255),
    [INTERNET] varchar(255),
    [EMAIL] varchar(255),
    [MEMO] varchar(max),
    [ADOZ] int,
    [NUMLIB] int,
    [TOTSCE] int,
    [TOTADO] int,
    [GRUPPO] varchar(255),
    [CAT_ARR] datetime,
    [CAT_FIN] datetime,
    [LIS_ARR] datetime,
    [LIS_FIN] datetime,
    [NCAT_PRE] int,
    [NCAT_ARR] int,
    [SCONTO] float,
    [SCOFORN] float,
    [SCFR1] float,
    [SCFR2] float,
    [SCFR3] float,
    [SCFR4] float,
    [SCFR5] float,
    [SCFR6] float,
    [SCFR7] float,
    [SCCL1] float,
    [SCCL2] float,
    [SCCL3] float,
    [SCCL4] float,
    [SCCL5] float,
    [SCCL6] float,
    [SCCL7] float,
    [FlagModificaManuale] bit
)
GO
-- subject groups
CREATE TABLE [dbo].[ANGRU0F] (
    [UTENTE] varchar(255),
    [DATA] datetime DEFAULT getdate(),
    [COD] int,
    [CODAGG] int,
    [DESCRI] varchar(255)
)
GO
-- books; CDPAR may be NULL, 0 or repeated (numbered later by updateCDPAR_WithRank); ESPORT is read as = 1, so int
CREATE TABLE [dbo].[ANLIB0F] (
    [Utente] varchar(255),
    [Ann] varchar(255),
    [CDPAR] int,
    [CODAGG] int,
    [AUTORE] varchar(255),
    [TITOLO] varchar(255),
    [VOLUME] varchar(255),
    [CODMAT] int,
    [CODED] int,
    [CODLIB] varchar(255),
    [CODDIS] varchar(255),
    [CODBAR] varchar(255),
    [CODISBN] varchar(255),
    [CODROM] varchar(255),
    [PREZZO] float,
    [EURO] float,
    [DATA] datetime,
    [VARIATO] varchar(255),
    [CONTROLLO] varchar(255),
    [TIPSCU] varchar(255),
    [TIPSCU1] varchar(255),
    [TIPSCU2] varchar(255),
    [TIPSCU3] varchar(255),
    [CL1] bit,
    [CL2] bit,
    [CL3] bit,
    [CL4] bit,
    [CL5] bit,
    [PAGINE] int,
    [PAGINE1] int,
    [NOVITA] varchar(255),
    [SCONTO] float,
    [TIPLIB] varchar(255),
    [ALIVA] varchar(255),
    [ESAURITO] varchar(255),
    [ADOZ] int,
    [DATPRE] datetime,
    [SCORTA] int,
    [RIORDI] int,
    [UBICAZ] varchar(255),
    [ESPORT] int
)
GO
-- subjects
CREATE TABLE [dbo].[ANMAT0F] (
    [UTENTE] varchar(255),
    [DATA] datetime,
    [ANN] varchar(255),
    [COD] int,
    [CODAGG] int,
    [CODV] int,
    [CODMATERIA] int,
    [SIGLA] varchar(255),
    [DESCRI] varchar(255),
    [PRIORITA] varchar(255)
)
GO
-- publisher x distributor per province; id given by the program
CREATE TABLE [dbo].[ANRDIS0F] (
    [id] int,
    [Data] datetime,
    [CODED] int,
    [CODICE] int,
    [TIPSCU] varchar(255),
    [IDPROVINCIA] int,
    [DISPRO] varchar(255)
)
GO
-- publisher groups
CREATE TABLE [dbo].[ANREDI0F] (
    [UTENTE] varchar(255),
    [DATA] datetime,
    [CODRED] int,
    [CODAGG] int,
    [RAGGEDIT] varchar(255)
)
GO
-- schools; CodScu left out of INSERT and read back with TOP 1 DESC
CREATE TABLE [dbo].[ANSCU0F] (
    [Utente] varchar(255),
    [Data] datetime,
    [Ann] varchar(255),
    [CodScu] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodMeccanografico] varchar(255),
    [Scuola] varchar(255),
    [INDI] varchar(255),
    [CAP] varchar(255),
    [IdComune] int,
    [IdProvincia] int,
    [Tel] varchar(255),
    [Tel2] varchar(255),
    [Fax] varchar(255),
    [Email] varchar(255),
    [Internet] varchar(255),
    [TipoIstituto] varchar(255),
    [AdozioniPersonali] bit,
    [Dis] varchar(255),
    [Zona] varchar(255),
    [ZonaAdo] varchar(255),
    [AdoPer] varchar(255),
    [Codagg] int
)
GO
-- program settings, one row
CREATE TABLE [dbo].[APP_CONFIG] (
    [id] int NOT NULL PRIMARY KEY,
    [RagSoc] varchar(255),
    [RagSoc1] varchar(255),
    [Indirizzo] varchar(255),
    [Cap] varchar(255),
    [Citta] varchar(255),
    [Provincia] varchar(255),
    [Part_Iva] varchar(255),
    [TelUff1] varchar(255),
    [TelUff2] varchar(255),
    [TelFax] varchar(255),
    [Email] varchar(255),
    [Sito] varchar(255),
    [Seriale] varchar(255),
    [Fornitore] varchar(255),
    [NumFatt] varchar(255),
    [DataFatt] datetime,
    [Key] varchar(255),
    [Pacchetto] varchar(255),
    [TipoLicenza] int,
    [AnnoScolastico] varchar(255),
    [FlagVisualizzaAllarmi] bit,
    [PathEsportazioni] varchar(255),
    [IdCliente] int,
    [CodiceMacchina] varchar(255),
    [CodiceSblocco] varchar(255),
    [Anno] int,
    [rete] bit,
    [UserSmtp] varchar(255),
    [PwdSmtp] varchar(255),
    [PortSmtp] int,
    [ServerSmtp] varchar(255),
    [Path_Scansioni] varchar(255)
)
GO
-- record-layout counters, row id=1
CREATE TABLE [dbo].[APP_CONTATORI_TRACCIATI] (
    [id] int NOT NULL PRIMARY KEY,
    [PEARSON] int
)
GO
-- towns the shop works with
CREATE TABLE [dbo].[APP_FILTRICOMUNILAVORO] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [IdComune] int,
    [IdProvincia] int,
    [Comune] varchar(255),
    [Provincia] varchar(255),
    [Cap] varchar(255)
)
GO
-- menu tree
CREATE TABLE [dbo].[APP_MENU] (
    [id] int NOT NULL PRIMARY KEY,
    [NomeMenu] varchar(255),
    [Livello] int,
    [Padre] int
)
GO
-- record layouts
CREATE TABLE [dbo].[APP_TRACCIATORECORDS] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodRed] int,
    [FilePath] varchar(max),
    [IsProprietario] bit,
    [NomeFile] varchar(255),
    [Aggiornato] bit
)
GO
-- towns
CREATE TABLE [dbo].[COMUNE] (
    [IDCOMUNE] int NOT NULL PRIMARY KEY,
    [IDPROVINCIA] int,
    [COMUNE] varchar(255),
    [CodiceComuneDiNascita] varchar(255),
    [CAP] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_COLLANA] (
    [Codice] int,
    [Descrizione] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_DECODIFICA_SPECILIZZAZIONI] (
    [CODICE_SPE] varchar(255),
    [DECODIFICA] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_PROVENIENZAMAGAZZINO] (
    [ID] int,
    [Descrizione] varchar(255),
    [subTipo] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_SCONTI] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Denominazione] varchar(255),
    [sconto1] float,
    [SCONTO2] float,
    [SCONTO3] float
)
GO
CREATE TABLE [dbo].[DIZ_STATIORDINE] (
    [id] int,
    [Descrizione] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_STATIPRENOTAZIONE] (
    [id] int,
    [Descrizione] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_TIPOLICENZA] (
    [Codice] int,
    [Descrizione] varchar(255),
    [id] int
)
GO
CREATE TABLE [dbo].[DIZ_TIPOSCUOLE] (
    [Codice] varchar(255),
    [Descrizione] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_TIPOSOGGETTO] (
    [Codice] varchar(255),
    [Descrizione] varchar(255),
    [Tabella] varchar(255)
)
GO
CREATE TABLE [dbo].[DIZ_TIPOSTAMPEDISTRIBUTORE] (
    [Codice] varchar(255),
    [Descrizione] varchar(255)
)
GO
-- school types
CREATE TABLE [dbo].[ISTITUTO] (
    [Utente] varchar(255),
    [Data] datetime,
    [Tipo] varchar(255),
    [Istituto] varchar(255),
    [OrdTipiScu] varchar(255),
    [Cod] int IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO
-- provinces
CREATE TABLE [dbo].[PROVINCIA] (
    [IDPROVINCIA] int NOT NULL PRIMARY KEY,
    [IDREGIONE] int,
    [PROVINCIA] varchar(255),
    [NOMEPROVINCIA] varchar(255),
    [CapoluogoProvincia] varchar(255)
)
GO
-- vouchers
CREATE TABLE [dbo].[TBL_BUONOSCONTO] (
    [CodiceSconto] varchar(255),
    [DataIns] datetime,
    [CODCLI] int,
    [ValoreSconto] float,
    [Stampato] bit,
    [DataStampa] datetime,
    [Utilizzato] bit,
    [DataUtilizzato] datetime
)
GO
-- stock movements; ID last, after the 16 columns the bulk copy fills by position (the year end reseeds it)
CREATE TABLE [dbo].[TBL_CARICO] (
    [DataIns] datetime,
    [NDOC] varchar(255),
    [ISBN] varchar(255),
    [FK_ANALIB] int,
    [QTA_NUOVO] int,
    [QTA_USATO] int,
    [QTA_SAGGIO] int,
    [PREZZO] float,
    [FKDISTRIB] int,
    [idutente] int,
    [PROVENIENZA] varchar(255),
    [ANNO] int,
    [DataDocumento] datetime,
    [TIPO_OPERAZIONE] varchar(255),
    [FK_CODCLI] varchar(255),
    [idTipoSconto] int,
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO
-- till
CREATE TABLE [dbo].[TBL_CASSAGIORNALIERA] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [IdRiferimento] int,
    [TipoOperazione] varchar(255),
    [DataCassa] datetime,
    [Qta] int,
    [pzzounitario] float,
    [Tot] float,
    [Descrizione] varchar(255),
    [DettaglioDescrizione] varchar(max),
    [TipoPagamento] varchar(255),
    [Anno] int,
    [Iduser] int
)
GO
-- second town table
CREATE TABLE [dbo].[TBL_COMUNI] (
    [Id] int,
    [Cod] varchar(255),
    [Prov] varchar(255),
    [Citta] varchar(255),
    [cap] varchar(255),
    [regione] varchar(255),
    [Prefisso] varchar(255)
)
GO
-- invoices
CREATE TABLE [dbo].[TBL_FATTURAZIONE] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NumeroDoc] varchar(255),
    [TipoDocumento] varchar(255),
    [RifFattura] varchar(255),
    [IdCliente] int,
    [Cliente] varchar(255),
    [Indirizzo] varchar(255),
    [Comune] varchar(255),
    [Provincia] varchar(255),
    [Cap] varchar(255),
    [pIVA] varchar(255),
    [DicuturaIva] varchar(255),
    [ISBN] varchar(255),
    [Articolo] varchar(255),
    [QTA] int,
    [Importo] float,
    [Scont] float,
    [IVA] float,
    [FkPrenotazione] int,
    [NOTE] varchar(max),
    [Datains] datetime,
    [DataFattura] datetime,
    [isPagata] bit
)
GO
-- payments
CREATE TABLE [dbo].[TBL_INCASSI] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [FkCliente] int,
    [FkPrenotazione] int,
    [Incasso] float,
    [DataIncasso] datetime,
    [Note] varchar(max)
)
GO
-- users
CREATE TABLE [dbo].[TBL_LOGIN] (
    [Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Denominazione] varchar(255),
    [Login] varchar(255),
    [Pass] varchar(255),
    [DataCreazione] datetime,
    [DataUltimoAccesso] datetime,
    [TipoUtente] varchar(255),
    [Mail] varchar(255),
    [Tel] varchar(255),
    [AutoLogin] bit
)
GO
-- orders to distributors
CREATE TABLE [dbo].[TBL_ORDINI] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [NumeroOrdine] int,
    [CodiceCliente] int,
    [DenominazioneCLiente] varchar(255),
    [ISBN] varchar(255),
    [FkAnalib] int,
    [FkMat] int,
    [CODED] int,
    [CodDistr] varchar(255),
    [QtaOrd] int,
    [QtaRic] int,
    [FKPrenotazione] int,
    [DataIns] datetime,
    [DataMod] datetime,
    [ANNO] int,
    [DataOrd] datetime,
    [DataRic] datetime,
    [DataInvio] datetime,
    [isStampato] bit DEFAULT 0,
    [FKStato] int,
    [Stato] varchar(255),
    [IdUser] int
)
GO
-- bookings
CREATE TABLE [dbo].[TBL_PRENOTAZIONI] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CODCLI] int,
    [DENOMINAZIONE] varchar(255),
    [Isbn] varchar(255),
    [FkANALIB] int,
    [FkMat] int,
    [Materia] varchar(255),
    [Quantita] int,
    [PzzoUnitario] float,
    [Sconto] float,
    [Totale] float,
    [DataPrenotazione] datetime,
    [DataOrdine] datetime,
    [DataRicevuto] datetime,
    [DataConsegna] datetime,
    [Caparra1] float DEFAULT 0,
    [DataCaparra1] datetime,
    [Caparra2] float DEFAULT 0,
    [DataCaparra2] datetime,
    [Caparra3] float DEFAULT 0,
    [DataCaparra3] datetime,
    [FKSTATO] int,
    [STATO] varchar(255)
)
GO
-- yearly balances per ISBN
CREATE TABLE [dbo].[TBL_SALDI] (
    [id] int,
    [adozioniComuni] int,
    [AdozioniProv] int,
    [AdozioniPers] int,
    [InPrenotazione] int,
    [Ordinati] int,
    [Ricevutu] int,
    [Consegnati] int,
    [OrdiniDaPren] int,
    [OrdiniDaRiass] int,
    [Giacenza_1] int,
    [Giacenza_2] int,
    [Giacenza_3] int,
    [Carico_1] int,
    [Carico_2] int,
    [Carico_3] int,
    [Reso_1] int,
    [Reso_2] int,
    [Reso_3] int,
    [Venduto_1] int,
    [Venduto_2] int,
    [Venduto_3] int,
    [Anno] int,
    [ISBN] varchar(255)
)
GO
-- mail templates
CREATE TABLE [dbo].[TBL_TEMPLATE_MAIL] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [AZIONE] varchar(255),
    [Oggetto] varchar(255),
    [MailContent] varchar(max),
    [MailSendTO] varchar(255),
    [MailSentCC] varchar(255)
)
GO
-- user x menu
CREATE TABLE [dbo].[TBL_UTENTIMENU] (
    [Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [FkOperatore] int,
    [FkMenu] int,
    [ContaClick] float
)
GO
-- discounts, emptied at the year end (FrmSceltaTabellaPassaggioAnno)
CREATE TABLE [dbo].[TABSCO0F] (
    [CODICE] int,
    [DESCRI] varchar(255),
    [SCONTO] float
)
GO
-- branches (SqlBackup FormScaricaDB)
CREATE TABLE [dbo].[Tbl_DecodificaFiliali] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodiceFiliale] varchar(255),
    [NomeFiliale] varchar(255)
)
GO
-- messages, emptied at the year end (SqlBackup)
CREATE TABLE [dbo].[Tbl_Messaggi] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] datetime,
    [Messaggio] varchar(max)
)
GO
-- letter lists (SqlBackup year end)
CREATE TABLE [dbo].[Tbl_TlistaLettere] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [dataaffidamentoda] datetime
)
GO
-- letter list rows (SqlBackup year end)
CREATE TABLE [dbo].[tbl_rlistalettere] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Datains] datetime
)
GO
-- code history (SqlBackup year end)
CREATE TABLE [dbo].[Tbl_StoriadelCodice] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [data] datetime
)
GO
-- Excel work table (SqlBackup year end)
CREATE TABLE [dbo].[Tbl_TempExcel] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO
-- due dates (SqlBackup year end)
CREATE TABLE [dbo].[Tbl_Scadenziario] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] datetime
)
GO
-- Booked quantity of a book: the bookings for that ISBN not yet fulfilled (FKSTATO 500 and over is "evaso").
CREATE FUNCTION [dbo].[Get_Qta_Ordinate] (@isbn varchar(255))
RETURNS int
AS
BEGIN
    RETURN (SELECT ISNULL(SUM(Quantita), 0) FROM TBL_PRENOTAZIONI WHERE Isbn = @isbn AND FKSTATO < 500)
END
GO
-- Quantity in restock orders: orders for that ISBN made for no booking, still to be received.
CREATE FUNCTION [dbo].[Get_Qta_inRiassortimento] (@isbn varchar(255))
RETURNS int
AS
BEGIN
    RETURN (SELECT ISNULL(SUM(QtaOrd - ISNULL(QtaRic, 0)), 0) FROM TBL_ORDINI WHERE ISBN = @isbn AND ISNULL(FKPrenotazione, 0) = 0 AND FKStato < 500)
END
GO
-- Cleans the book codes (CDPAR) that bookings and orders keep: each takes the code its ISBN has in ANLIB0F.
CREATE PROCEDURE [dbo].[pulisci_CDPAR]
AS
BEGIN
    UPDATE TBL_PRENOTAZIONI SET FkANALIB = (SELECT MAX(CDPAR) FROM ANLIB0F WHERE ANLIB0F.CODISBN = TBL_PRENOTAZIONI.Isbn)
        WHERE Isbn IN (SELECT CODISBN FROM ANLIB0F WHERE ISNULL(CDPAR, 0) > 0)
    UPDATE TBL_ORDINI SET FkAnalib = (SELECT MAX(CDPAR) FROM ANLIB0F WHERE ANLIB0F.CODISBN = TBL_ORDINI.ISBN)
        WHERE ISBN IN (SELECT CODISBN FROM ANLIB0F WHERE ISNULL(CDPAR, 0) > 0)
END
GO

-- Seed rows the start needs. The school year starts in the year the database is created (year/year+1):
-- the splash asks for the year change only when the current year equals the second year.
INSERT INTO APP_CONFIG (id, RagSoc, RagSoc1, Indirizzo, Cap, Citta, Provincia, Part_Iva, TelUff1, TelUff2, TelFax, Email, Sito,
    Seriale, Fornitore, NumFatt, DataFatt, [Key], Pacchetto, TipoLicenza, AnnoScolastico, FlagVisualizzaAllarmi, PathEsportazioni,
    IdCliente, CodiceMacchina, CodiceSblocco, Anno, rete, UserSmtp, PwdSmtp, PortSmtp, ServerSmtp, Path_Scansioni)
VALUES (1, 'Libreria', '', '', '', '', '', '', '', '', '', '', '',
    '', '', '', NULL, 'N', '', 0, CONVERT(varchar(4), YEAR(GETDATE())) + '/' + CONVERT(varchar(4), YEAR(GETDATE()) + 1), 0, '',
    -1, '', '', YEAR(GETDATE()), 0, 'libreria@localhost', 'libreria', 8025, '127.0.0.1', '')
INSERT INTO APP_CONTATORI_TRACCIATI (id, PEARSON) VALUES (1, 0)
INSERT INTO Tbl_DecodificaFiliali (CodiceFiliale, NomeFiliale) VALUES ('01', 'Sede')
INSERT INTO TBL_TEMPLATE_MAIL (AZIONE, Oggetto, MailContent, MailSendTO, MailSentCC) VALUES ('RICEVUTO', '', '', '', '')
INSERT INTO TBL_LOGIN (Denominazione, Login, Pass, DataCreazione, DataUltimoAccesso, TipoUtente, Mail, Tel, AutoLogin)
VALUES ('Amministratore', 'admin', 'admin', '20260901', NULL, 'Admin', '', '', 0)
INSERT INTO DIZ_STATIPRENOTAZIONE (id, Descrizione) VALUES (0, 'Inserito')
INSERT INTO DIZ_STATIPRENOTAZIONE (id, Descrizione) VALUES (50, 'Prenotato')
INSERT INTO DIZ_STATIPRENOTAZIONE (id, Descrizione) VALUES (100, 'Ordinato')
INSERT INTO DIZ_STATIPRENOTAZIONE (id, Descrizione) VALUES (200, 'Ricevuto')
INSERT INTO DIZ_STATIPRENOTAZIONE (id, Descrizione) VALUES (500, 'Evaso')
INSERT INTO DIZ_STATIORDINE (id, Descrizione) VALUES (0, 'Da ordinare')
INSERT INTO DIZ_STATIORDINE (id, Descrizione) VALUES (100, 'Ordinato')
INSERT INTO DIZ_STATIORDINE (id, Descrizione) VALUES (200, 'Ricevuto')
INSERT INTO DIZ_STATIORDINE (id, Descrizione) VALUES (500, 'Evaso')
INSERT INTO DIZ_TIPOLICENZA (Codice, Descrizione, id) VALUES (0, 'Demo', 0)
INSERT INTO DIZ_TIPOSCUOLE (Codice, Descrizione) VALUES ('E', 'Elementare')
INSERT INTO DIZ_TIPOSCUOLE (Codice, Descrizione) VALUES ('M', 'Media')
INSERT INTO DIZ_TIPOSCUOLE (Codice, Descrizione) VALUES ('S', 'Superiore')
INSERT INTO DIZ_TIPOSOGGETTO (Codice, Descrizione, Tabella) VALUES ('C', 'Cliente', 'ANACLI0F')
INSERT INTO DIZ_TIPOSOGGETTO (Codice, Descrizione, Tabella) VALUES ('E', 'Ente', 'ANAENT0F')
INSERT INTO DIZ_PROVENIENZAMAGAZZINO (ID, Descrizione, subTipo) VALUES (1, 'Distributore', '')
INSERT INTO DIZ_PROVENIENZAMAGAZZINO (ID, Descrizione, subTipo) VALUES (2, 'Cliente', '')
INSERT INTO DIZ_SCONTI (Denominazione, sconto1, SCONTO2, SCONTO3) VALUES ('Nessuno', 0, 0, 0)
INSERT INTO DIZ_COLLANA (Codice, Descrizione) VALUES (1, 'Nessuna')
INSERT INTO DIZ_TIPOSTAMPEDISTRIBUTORE (Codice, Descrizione) VALUES ('N', 'Normale')
-- Provinces and towns (ISTAT ids, cadastral codes, CAP): COMUNE and PROVINCIA for addresses, schools and the
-- working towns, TBL_COMUNI (the same towns) for the fiscal code.
INSERT INTO PROVINCIA (IDPROVINCIA, IDREGIONE, PROVINCIA, NOMEPROVINCIA, CapoluogoProvincia) VALUES (1, 1, 'TO', 'Torino', 'Torino')
INSERT INTO PROVINCIA (IDPROVINCIA, IDREGIONE, PROVINCIA, NOMEPROVINCIA, CapoluogoProvincia) VALUES (15, 3, 'MI', 'Milano', 'Milano')
INSERT INTO PROVINCIA (IDPROVINCIA, IDREGIONE, PROVINCIA, NOMEPROVINCIA, CapoluogoProvincia) VALUES (51, 9, 'AR', 'Arezzo', 'Arezzo')
INSERT INTO PROVINCIA (IDPROVINCIA, IDREGIONE, PROVINCIA, NOMEPROVINCIA, CapoluogoProvincia) VALUES (58, 12, 'RM', 'Roma', 'Roma')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (1272, 1, 'TORINO', 'L219', '10121')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (1156, 1, 'MONCALIERI', 'F335', '10024')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (1125, 1, 'IVREA', 'E379', '10015')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (15146, 15, 'MILANO', 'F205', '20121')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (15182, 15, 'RHO', 'H264', '20017')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (15209, 15, 'SESTO SAN GIOVANNI', 'I690', '20099')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (51002, 51, 'AREZZO', 'A390', '52100')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (51017, 51, 'CORTONA', 'D077', '52044')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (51025, 51, 'MONTEVARCHI', 'F656', '52025')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (58091, 58, 'ROMA', 'H501', '00118')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (58104, 58, 'TIVOLI', 'L182', '00019')
INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (58039, 58, 'FRASCATI', 'D773', '00044')
INSERT INTO TBL_COMUNI (Id, Cod, Prov, Citta, cap, regione, Prefisso)
SELECT COMUNE.IDCOMUNE, COMUNE.CodiceComuneDiNascita, PROVINCIA.PROVINCIA, COMUNE.COMUNE, COMUNE.CAP, '', ''
FROM COMUNE INNER JOIN PROVINCIA ON PROVINCIA.IDPROVINCIA = COMUNE.IDPROVINCIA
-- Institute types (the ministry's codes); the form that lists them has no insert.
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('AA', 'SCUOLA DELL''INFANZIA', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('EE', 'SCUOLA PRIMARIA', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('MM', 'SCUOLA SECONDARIA DI PRIMO GRADO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('PC', 'LICEO CLASSICO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('PS', 'LICEO SCIENTIFICO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('PM', 'LICEO DELLE SCIENZE UMANE', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('SL', 'LICEO ARTISTICO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('TD', 'ISTITUTO TECNICO ECONOMICO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('TF', 'ISTITUTO TECNICO TECNOLOGICO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('RH', 'ISTITUTO PROFESSIONALE ALBERGHIERO', '')
INSERT INTO ISTITUTO (Tipo, Istituto, OrdTipiScu) VALUES ('IS', 'ISTITUTO DI ISTRUZIONE SUPERIORE', '')
-- The specialisation 0 that adoptions without one are saved with.
INSERT INTO ANASPE0F (Cod, SPE, sperimentazione, specializzazione, Descri) VALUES (0, '', '', '', 'NESSUNA')
-- The menus MDIMain's LeggiServizi shows, all granted to the administrator (TBL_LOGIN id 1).
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (1, 'Banco', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (2, 'ArchivioClienti', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (3, 'ArchivioEnti', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (4, 'ArchivioMaterie', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (5, 'ArchivioDistributori', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (6, 'ArchivioEditori', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (7, 'ArchivioLibri', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (8, 'ArchivioScuole', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (9, 'Magazzino', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (10, 'Gestione Vendite', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (11, 'Gestione Sconti', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (12, 'Riassortimento', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (13, 'Prenotazioni', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (14, 'Ordini', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (15, 'Adozioni', 1, 0)
INSERT INTO APP_MENU (id, NomeMenu, Livello, Padre) VALUES (16, 'Fatturazione', 1, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 1, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 2, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 3, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 4, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 5, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 6, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 7, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 8, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 9, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 10, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 11, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 12, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 13, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 14, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 15, 0)
INSERT INTO TBL_UTENTIMENU (FkOperatore, FkMenu, ContaClick) VALUES (1, 16, 0)
GO
