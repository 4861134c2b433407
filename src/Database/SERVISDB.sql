-- The company database (SERVISDB): the technical-service module's tables and the ERP tables it reads.

-- Service requests
CREATE TABLE TSERVIS (
    SERID int IDENTITY(1,1) PRIMARY KEY,
    SERNO nvarchar(30),
    SERDURUM int,
    SERTAR datetime,
    SERCARKOD nvarchar(30),
    SERCARUNVAN nvarchar(200),
    SERBILDIREN nvarchar(100),
    SERBILDIRENTEL nvarchar(30),
    SEREPOSTA nvarchar(100),
    SERCARULKE nvarchar(50),
    SERCARIL nvarchar(50),
    SERCARILCE nvarchar(50),
    SERCARADRES nvarchar(500),
    SERCARACIKLAMA nvarchar(1000),
    SERFLAG int,
    SERGARANTIFLAG int,
    SERSTKKOD nvarchar(40),
    SERSTKCINSI nvarchar(200),
    SERSTKSERINO nvarchar(50),
    SERTEMSILCI nvarchar(30),
    SERONCELIK nvarchar(30),
    SERTALEP nvarchar(2000),
    SERBASTAR datetime,
    SERBITTAR datetime,
    SERBASTIME time,
    SERBITTIME time,
    SERKATEGORI nvarchar(30),
    SERARIZA nvarchar(30),
    SEROZKOD1 nvarchar(30),
    SEROZKOD2 nvarchar(30),
    SEROZKOD3 nvarchar(30),
    SEROZKOD4 nvarchar(30),
    SEROZKOD5 nvarchar(30),
    SERILKKULKOD nvarchar(30),
    SERILKTAR datetime,
    SERSONKULKOD nvarchar(30),
    SERSONTAR datetime
);

-- Visits (activities) of a service request
CREATE TABLE TSERVISAKT (
    SERAKTID int IDENTITY(1,1) PRIMARY KEY,
    SERAKTSERID int,
    SERAKTTARIH datetime,
    SERAKTDURUM int,
    SERAKTGONTIP int,
    SERAKTEKIP int,
    SERAKTARAC int,
    SERAKTARACKM int,
    SERAKTBASTAR datetime,
    SERAKTBASSAAT time,
    SERAKTSERSAAT nvarchar(20),
    SERAKTMAKSAAT int,
    SERAKTACIKLAMA nvarchar(2000),
    SERAKTILKKULKOD nvarchar(30),
    SERAKTILKTAR datetime,
    SERAKTSONKULKOD nvarchar(30),
    SERAKTSONTAR datetime
);

GO

-- A visit's vehicle, as the vehicle definitions check it
CREATE VIEW TSERVISHAR AS
SELECT SERAKTID AS SERHARID, SERAKTSERID AS SERHARSERID, SERAKTARAC AS SERHARARAC FROM TSERVISAKT;
GO

-- Part and service lines of a visit
CREATE TABLE TSERVISHARPAR (
    SERHARPARID int IDENTITY(1,1) PRIMARY KEY,
    SERHARPARFISID int,
    SERHARPARKOD nvarchar(40),
    SERHARPARCINS nvarchar(200),
    SERHARPARBIRIM nvarchar(20),
    SERHARPARMIKTAR decimal(18,4),
    SERHARPARFIYAT decimal(18,4),
    SERHARPARTUTAR decimal(18,4),
    SERHARPARDOVKOD nvarchar(10),
    SERHARPARDOVKUR decimal(18,4),
    SERHARPARKODTIP int
);

-- Fault lines of a service request
CREATE TABLE TSERVISARIZA (
    SERARIZAID int IDENTITY(1,1) PRIMARY KEY,
    SERFISID int,
    ARIZAKOD nvarchar(30),
    ARIZAACIK nvarchar(500)
);

-- Teams and their members
CREATE TABLE TSERVISEKIP (
    EKIPID int IDENTITY(1,1) PRIMARY KEY,
    EKIPACIK nvarchar(100)
);

CREATE TABLE TSERVISTANEKIP (
    ID int IDENTITY(1,1) PRIMARY KEY,
    EKIPFISID int,
    EKIPFISACIK nvarchar(100),
    EKIPKULKOD nvarchar(30),
    EKIPKULADI nvarchar(100),
    EKIPGOREV nvarchar(100)
);

-- Vehicles
CREATE TABLE TSERVISTANARAC (
    SERARACID int IDENTITY(1,1) PRIMARY KEY,
    SERARACPLAKA nvarchar(20),
    SERARACCINS nvarchar(50),
    SERARACMARKA nvarchar(50),
    SERARACMODEL nvarchar(50),
    SERARACMODELYIL nvarchar(10)
);

-- Shipment types
CREATE TABLE TSERVISGONTIP (
    GONTIPID int IDENTITY(1,1) PRIMARY KEY,
    GONTIPACIKLAMA nvarchar(100)
);

-- Service categories
CREATE TABLE TSERVISTANTIP (
    SERTIPID int IDENTITY(1,1) PRIMARY KEY,
    SERTIPACIKLAMA nvarchar(100),
    SERTIPTIPI int
);

-- Fault definitions, their solution tree and their stock lines
CREATE TABLE TSERVISTANARIZA (
    SERARIZAID int IDENTITY(1,1) PRIMARY KEY,
    SERARIZAKOD nvarchar(30),
    SERARIZAACIK nvarchar(200),
    SERARIZAACIK2 nvarchar(200),
    SERARIZAACIK3 nvarchar(200),
    SERARIZAOZKOD1 nvarchar(30),
    SERARIZAOZKOD2 nvarchar(30),
    SERARIZAOZKOD3 nvarchar(30)
);

CREATE TABLE TSERVISTANARIZACOZ (
    SERARIZACOZID int IDENTITY(1,1) PRIMARY KEY,
    SERARIZACOZFISID int,
    SERARIZACOZACIK nvarchar(500),
    SERARIZACOZPARENTID int,
    SERARIZACOZKEYID int
);

CREATE TABLE TSERVISTANARIZASTK (
    ID int IDENTITY(1,1) PRIMARY KEY,
    SERARIZAID int,
    SERARIZASTKKOD nvarchar(40),
    SERARIZASTKCINS nvarchar(200),
    SERARIZASTKBRM nvarchar(20),
    SERARIZASTKMIKTAR decimal(18,4)
);

-- Serial numbers of products at customers
CREATE TABLE TSERVISTANSERINO (
    ID int IDENTITY(1,1) PRIMARY KEY,
    TARIH datetime,
    SERINO nvarchar(50),
    STKKOD nvarchar(40),
    STKCINS nvarchar(200),
    CARKOD nvarchar(30),
    CARUNVAN nvarchar(200),
    ACIKLAMA1 nvarchar(200),
    ACIKLAMA2 nvarchar(200),
    ACIKLAMA3 nvarchar(200),
    OZKOD1 nvarchar(30),
    OZKOD2 nvarchar(30),
    OZKOD3 nvarchar(30)
);

-- Document number counters per module
CREATE TABLE EVRAKNO (
    EVRNOMODUL int PRIMARY KEY,
    EVRONTAKI nvarchar(10),
    EVRHANEBOY int,
    EVRNO int
);

-- The service module (40): numbers SR000001, SR000002, ...
INSERT INTO EVRAKNO (EVRNOMODUL, EVRONTAKI, EVRHANEBOY, EVRNO) VALUES (40, 'SR', 6, 1);

-- ERP: customers and their addresses
CREATE TABLE CARKART (
    CARKOD nvarchar(30) PRIMARY KEY,
    CARUNVAN nvarchar(200),
    CARYETKILI nvarchar(100),
    CARCALFLAG int,
    CARYAZADRNO int
);

CREATE TABLE ADRESLER (
    ADRID int IDENTITY(1,1) PRIMARY KEY,
    ADRMODUL int,
    ADRKONU int,
    ADRKOD1 nvarchar(30),
    ADRTIP int,
    ADRULKE nvarchar(50),
    ADRIL nvarchar(50),
    ADRILCE nvarchar(50),
    ADRADRES1 nvarchar(200),
    ADRADRES2 nvarchar(200),
    ADRADRES3 nvarchar(200)
);

-- ERP: stock cards, prices and units
CREATE TABLE STKKART (
    STKKOD nvarchar(40) PRIMARY KEY,
    STKCINSI nvarchar(200),
    STKBIRIM nvarchar(20),
    STKCALFLAG int,
    STKOTOCIKFIY int
);

CREATE TABLE STKFIYAT (
    STKFIYID int IDENTITY(1,1) PRIMARY KEY,
    STKFIYSTKKOD nvarchar(40),
    STKFIYNO int,
    STKFIYTUTAR decimal(18,4),
    STKFIYDOVKOD nvarchar(10)
);

CREATE TABLE STKBIRIM (
    STKBIRIMKOD nvarchar(20) PRIMARY KEY
);

-- ERP: services
CREATE TABLE HIZMET (
    HIZKOD nvarchar(40) PRIMARY KEY,
    HIZADI nvarchar(200),
    HIZBIRIM nvarchar(20),
    HIZBRMFIYAT decimal(18,4),
    HIZFIYDOVKOD nvarchar(10),
    HIZGENKDVNO int
);

-- ERP: currencies, regions, special codes, field titles, order slip types, print designs
CREATE TABLE DOVIZ (
    DOVKOD nvarchar(10) PRIMARY KEY,
    DOVADI nvarchar(50)
);

CREATE TABLE BOLGE (
    BOLGEID int IDENTITY(1,1) PRIMARY KEY,
    BOLGEULKE nvarchar(50),
    BOLGEIL nvarchar(50),
    BOLGEILCE nvarchar(50)
);

CREATE TABLE OZKOD (
    OZKODMODUL int,
    OZKODSIRA int,
    OZKOD nvarchar(30),
    OZKODACIKLAMA nvarchar(100)
);

CREATE TABLE TBASLIK (
    BASMODUL int PRIMARY KEY,
    BASSAHA1 nvarchar(50),
    BASSAHA2 nvarchar(50),
    BASSAHA3 nvarchar(50),
    BASSAHA4 nvarchar(50),
    BASSAHA5 nvarchar(50)
);

CREATE TABLE SIPFISTIP (
    FISTIPNO int,
    FISTIPADI nvarchar(100),
    FISTIPCINS int
);

CREATE TABLE DIZAYN (
    DIZID int IDENTITY(1,1) PRIMARY KEY,
    DIZMODUL int,
    DIZADI nvarchar(100)
);
