-- WelnoZo database: the tables and columns the program reads and writes, the Login procedure,
-- and only the rows the program implies. T-SQL, batches separated by GO.

CREATE TABLE dKorisnici (
    korKluc INT NOT NULL PRIMARY KEY,
    korUser NVARCHAR(50) NOT NULL UNIQUE,
    korLozinka NVARCHAR(50) NOT NULL,
    korIme NVARCHAR(50) NOT NULL,
    korPrezime NVARCHAR(50) NOT NULL,
    korEmail NVARCHAR(100) NOT NULL,
    korLog NVARCHAR(100) NOT NULL,
    korTipKorisnik INT NOT NULL,
    korPrava INT NOT NULL
)
GO
CREATE TABLE dBanki (
    banKluc INT NOT NULL PRIMARY KEY,
    banOpis NVARCHAR(200) NOT NULL,
    banZiro NVARCHAR(50) NOT NULL,
    banDanBroj NVARCHAR(50) NOT NULL,
    banLice NVARCHAR(50) NOT NULL
)
GO
CREATE TABLE dDrzava (
    drzKluc INT NOT NULL PRIMARY KEY,
    drzOpis NVARCHAR(100) NOT NULL,
    drzOpisLat NVARCHAR(100) NULL
)
GO
CREATE TABLE dRegion (
    regKluc INT NOT NULL PRIMARY KEY,
    regOpis NVARCHAR(100) NOT NULL,
    regOpisLat NVARCHAR(100) NULL
)
GO
CREATE TABLE dMesto (
    mesKluc INT NOT NULL PRIMARY KEY,
    mesDrzava INT NOT NULL REFERENCES dDrzava (drzKluc),
    mesOpis NVARCHAR(100) NOT NULL,
    mesRegion INT NOT NULL REFERENCES dRegion (regKluc),
    mesPtt NVARCHAR(10) NOT NULL,
    mesPovikTel NVARCHAR(10) NOT NULL
)
GO
CREATE TABLE dAccManager (
    manKluc INT NOT NULL PRIMARY KEY,
    manIme NVARCHAR(50) NOT NULL,
    manPrezime NVARCHAR(50) NOT NULL,
    manEmail NVARCHAR(100) NULL
)
GO
CREATE TABLE dTip (
    tipKluc INT NOT NULL PRIMARY KEY,
    tipOpis NVARCHAR(100) NOT NULL
)
GO
CREATE TABLE dFazi (
    fazKluc INT NOT NULL PRIMARY KEY,
    fazOpis NVARCHAR(100) NOT NULL
)
GO
CREATE TABLE dOperatori (
    opeKluc INT NOT NULL PRIMARY KEY,
    opeIme NVARCHAR(100) NOT NULL
)
GO
CREATE TABLE dKlienti (
    kliKluc INT NOT NULL PRIMARY KEY,
    kliIme NVARCHAR(100) NOT NULL,
    kliPrezime NVARCHAR(100) NOT NULL,
    kliFaza INT NOT NULL REFERENCES dFazi (fazKluc),
    kliTip INT NOT NULL REFERENCES dTip (tipKluc),
    kliAccManager INT NOT NULL REFERENCES dAccManager (manKluc),
    kliArhivskiBroj NVARCHAR(50) NOT NULL,
    kliAdresa NVARCHAR(200) NOT NULL,
    kliMesto INT NOT NULL REFERENCES dMesto (mesKluc),
    kliTel1 NVARCHAR(50) NOT NULL,
    kliTel2 NVARCHAR(50) NOT NULL,
    kliFax NVARCHAR(50) NOT NULL,
    kliEmail NVARCHAR(100) NOT NULL,
    kliWeb NVARCHAR(100) NOT NULL,
    kliDirektor NVARCHAR(100) NOT NULL,
    kliKontakt NVARCHAR(100) NOT NULL,
    kliKontaktMob NVARCHAR(50) NOT NULL,
    kliKontaktEmail NVARCHAR(100) NOT NULL,
    kliCelNaziv NVARCHAR(200) NOT NULL,
    kliEdb NVARCHAR(50) NOT NULL,
    kliRegBroj NVARCHAR(50) NOT NULL,
    kliZiro1 NVARCHAR(50) NOT NULL,
    kliBanka1 INT NOT NULL REFERENCES dBanki (banKluc),
    kliZiro2 NVARCHAR(50) NOT NULL,
    kliBanka2 INT NOT NULL REFERENCES dBanki (banKluc),
    kliOperator INT NOT NULL REFERENCES dOperatori (opeKluc),
    kliOperatorData DATETIME NOT NULL,
    kliImeLatin NVARCHAR(100) NOT NULL,
    kliPrezimeLatin NVARCHAR(100) NOT NULL,
    kliDataVnes DATETIME NOT NULL,
    kliDataPromena DATETIME NOT NULL,
    kliPasiven BIT NOT NULL,
    kliPasivenOpis NVARCHAR(200) NOT NULL
)
GO
CREATE PROCEDURE Login @username NVARCHAR(50), @password NVARCHAR(50) AS
    SELECT korKluc FROM dKorisnici WHERE korUser = @username AND korLozinka = @password
GO
-- The first user; the program has a password of 1234 changed at the first login.
INSERT INTO dKorisnici VALUES (1, 'admin', '1234', N'Прв', N'Корисник', 'admin@localhost', '', 1, 1);
GO
-- Bank 0 stands for "no bank" and is kept out of the bank lists.
INSERT INTO dBanki VALUES (0, N'Нема', '', '', '');
GO
-- The client types and phases of the filters of the client register.
INSERT INTO dTip VALUES (1, N'Правни лица/Фирми');
INSERT INTO dTip VALUES (2, N'Физички лица');
GO
INSERT INTO dFazi VALUES (1, 'Lead');
INSERT INTO dFazi VALUES (2, 'Prospect');
INSERT INTO dFazi VALUES (3, 'Candidate');
INSERT INTO dFazi VALUES (4, 'Client');
GO
-- Countries, regions, account managers and operators have no form of their own.
INSERT INTO dDrzava VALUES (1, N'Македонија', 'Makedonija');
INSERT INTO dDrzava VALUES (2, N'Србија', 'Srbija');
INSERT INTO dRegion VALUES (1, N'Скопски', 'Skopski');
INSERT INTO dRegion VALUES (2, N'Пелагониски', 'Pelagoniski');
INSERT INTO dAccManager VALUES (1, N'Прв', N'Менаџер', 'manager@localhost');
INSERT INTO dOperatori VALUES (1, N'Оператор 1');
INSERT INTO dOperatori VALUES (2, N'Оператор 2');
GO
