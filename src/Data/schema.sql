-- Costs: headers, items, fuel-ups
CREATE TABLE tblKoszty_Head (
  KHead_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  KHead_RodzajKosztu INT,
  KHead_PojazdId INT,
  KHead_DataKosztu DATETIME,
  KHead_Przebieg INT,
  KHead_Kontrahent INT,
  KHead_Opis TEXT COLLATE NOCASE,
  KHead_KategoriaKosztu INT,
  KHead_WartNetto CURRENCY,
  KHead_WartBrutto CURRENCY,
  KHead_Kierowca INT,
  KHead_Notatka TEXT COLLATE NOCASE,
  KHead_Waluta INT,
  KHead_CzyKosztEksploatacyjny BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE tblKoszty_Elem (
  KElem_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  KElem_KHead_Id INT,
  KElem_Towar INT,
  KElem_Cnetto CURRENCY,
  KElem_Ilosc DOUBLE,
  KElem_Cbrutto CURRENCY,
  KElem_WNetto CURRENCY,
  KElem_WBrutto CURRENCY,
  KElem_VAT DOUBLE
);

CREATE TABLE tblTankowanie (
  Tank_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  KHead_Id INT,
  Tank_OdOst_Ilkm INT,
  Tank_SpalaniePaliwo DOUBLE,
  Tank_SpalanieKoszt DOUBLE,
  Tank_CzyDoPelna BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Tank_Opony INT,
  Tank_StylJazdy INT,
  Tank_KompSpalanie DOUBLE,
  Tank_KompCzasJazdyGodz INT,
  Tank_KompCzasJazdyMin INT,
  Tank_KompSredPredk DOUBLE
);

-- Vehicles, their documents and policies
CREATE TABLE tblPojazdy (
  Pojazd_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Poj_RodzajPoj INT,
  Poj_NadwozieTyp INT,
  Poj_NadwozieKolor TEXT COLLATE NOCASE,
  Poj_NadwozieKolorNumer TEXT COLLATE NOCASE,
  Poj_KodRadia TEXT COLLATE NOCASE,
  Pojazd_Marka TEXT COLLATE NOCASE,
  Pojazd_Model TEXT COLLATE NOCASE,
  Pojazd_OznaczenieModelu TEXT COLLATE NOCASE,
  Pojazd_RokProdukcji INT,
  Poj_LiczbaMiejsc INT,
  Poj_LiczbaDrzwi INT,
  Pojazd_NrRej TEXT COLLATE NOCASE,
  Poj_Grupa TEXT COLLATE NOCASE,
  Pojazd_Status INT,
  Pojazd_Kierowca_Dom INT,
  Pojazd_Paliwo_Dom INT,
  Poj_Nieaktywny BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Pojazd_RodzajPaliwa INT,
  Poj_SkrzyniaBiegowTyp INT,
  Poj_SkrzyniaBiegowIlosc INT,
  Pojazd_NrVIN TEXT COLLATE NOCASE,
  Poj_MasaCałkowitaMax INT,
  Poj_MasaWlasna INT,
  Poj_SilnikPojemnosc INT,
  Poj_SilnikMocKM DOUBLE,
  Poj_SilnikMocKW DOUBLE,
  Poj_SilnikNr TEXT COLLATE NOCASE,
  Poj_Silnik_TypOleju TEXT COLLATE NOCASE,
  Poj_Silnik_KlasaOleju TEXT COLLATE NOCASE,
  Poj_PierwszaRejKraj DATETIME,
  Poj_PierwszaRejZagr DATETIME,
  Poj_Sprzedajacy1 INT,
  Poj_Sprzedajacy2 INT,
  Poj_Wlasciciel1 INT,
  Poj_Wlasciciel2 INT,
  Poj_Kupujacy1 INT,
  Poj_Kupujacy2 INT,
  Poj_Zakup_DataZakup DATETIME,
  Poj_Zakup_Cena CURRENCY,
  Poj_Zakup_Przebieg INT,
  Poj_Sprzed_DataSprzed DATETIME,
  Poj_Sprzed_Cena CURRENCY,
  Poj_Sprzed_Przebieg INT
);

CREATE TABLE tblPojazdyDok (
  DokId INTEGER PRIMARY KEY AUTOINCREMENT,
  DokPojazdId INT,
  DokRodzaj INT,
  DokSeriaNr TEXT COLLATE NOCASE,
  DokOrganWydaj TEXT COLLATE NOCASE,
  DokDataWyd DATETIME,
  DokDataWazn DATETIME
);

CREATE TABLE tblPolisy (
  Polisa_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Pojazd_Id INT,
  Polisa_Ubezpieczyciel INT,
  Polisa_Agent INT,
  Polisa_Numer TEXT COLLATE NOCASE,
  Polisa_DataZawarcia DATETIME,
  Polisa_WaznaOd DATETIME,
  Polisa_WaznaDo DATETIME,
  Polisa_Uwagi TEXT COLLATE NOCASE,
  Polisa_OC BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Polisa_OC_Stawka CURRENCY,
  Polisa_OC_Znizka DOUBLE,
  Polisa_AC BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Polisa_AC_Stawka CURRENCY,
  Polisa_AC_Znizka DOUBLE,
  Polisa_NNW BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Polisa_NNW_Stawka CURRENCY,
  Polisa_NNW_Znizka DOUBLE
);

-- Contacts: companies, stations, persons, drivers
CREATE TABLE tblKontakty (
  Kontakt_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Kntk_Grupa TEXT COLLATE NOCASE,
  Kntkt_CzyFirma BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Kntkt_CzyOsoba BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Kntkt_CzyKierowca BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Kntkt_CzyStacjaBenz BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Kntkt_NazwaKrotka TEXT COLLATE NOCASE,
  Kntkt_NazwaPelna TEXT COLLATE NOCASE,
  Kntkt_Ulica TEXT COLLATE NOCASE,
  Kntkt_KodPocztowy TEXT COLLATE NOCASE,
  Kntk_Miejscowosc TEXT COLLATE NOCASE,
  Kntkt_Wojewodztwo TEXT COLLATE NOCASE,
  Kntkt_Kraj TEXT COLLATE NOCASE,
  Kntkt_NIP TEXT COLLATE NOCASE,
  Kntkt_Tel TEXT COLLATE NOCASE,
  Kntkt_Tel2 TEXT COLLATE NOCASE,
  Kntkt_Email TEXT COLLATE NOCASE,
  Kntkt_WWW TEXT COLLATE NOCASE,
  Kntkt_Kom TEXT COLLATE NOCASE,
  Kntkt_Kom2 TEXT COLLATE NOCASE,
  Kntkt_Notatki TEXT COLLATE NOCASE,
  Kntkt_Waluta INT,
  Kntkt_PESEL TEXT COLLATE NOCASE,
  Kntkt_PrJ_NrSeria TEXT COLLATE NOCASE,
  Kntkt_PrJ_DataWydania DATETIME,
  Kntkt_PrJ_DataWazn DATETIME,
  Kntkt_PrJ_WydanyPrzez TEXT COLLATE NOCASE,
  Kntkt_PrJ_Kat_A1 DATETIME,
  Kntkt_PrJ_Kat_A DATETIME,
  Kntkt_PrJ_Kat_B1 DATETIME,
  Kntkt_PrJ_Kat_B DATETIME,
  Kntkt_PrJ_Kat_C1 DATETIME,
  Kntkt_PrJ_Kat_C DATETIME,
  Kntkt_PrJ_Kat_D1 DATETIME,
  Kntkt_PrJ_Kat_D DATETIME,
  Kntkt_PrJ_Kat_BE DATETIME,
  Kntkt_PrJ_Kat_C1E DATETIME,
  Kntkt_PrJ_Kat_CE DATETIME,
  Kntkt_PrJ_Kat_D1E DATETIME,
  Kntkt_PrJ_Kat_DE DATETIME,
  Kntkt_PrJ_Kat_T DATETIME,
  Kntkt_DO_NrSeria TEXT COLLATE NOCASE,
  Kntkt_DO_WydanyPrzez TEXT COLLATE NOCASE,
  Kntkt_DO_DataWydania DATETIME,
  Kntkt_DO_DataWaznosci DATETIME,
  Kntkt_Nieaktywny BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

-- Goods, cost categories and lookup groups
CREATE TABLE tblTowary (
  Towar_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Towar_Nazwa TEXT COLLATE NOCASE,
  Towar_Grupa INT,
  Towar_Kategoria INT,
  Towar_jm INT,
  Towar_VAT DOUBLE
);

CREATE TABLE tblKategorieKosztow (
  IdKatKoszt INTEGER PRIMARY KEY AUTOINCREMENT,
  NazwaKategorii TEXT COLLATE NOCASE,
  Poziom INT,
  IdNadKategorii INT,
  Poziom0Id INT
);

CREATE TABLE tblGrupy (
  Kmb_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Kmb_Grupa TEXT COLLATE NOCASE,
  Kmb_Nazwa TEXT COLLATE NOCASE
);

-- Tyres and tyre changes
CREATE TABLE tblOpony (
  Op_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Op_PojazdId INT,
  Op_Producent TEXT COLLATE NOCASE,
  Op_Model TEXT COLLATE NOCASE,
  Op_Sezon INT,
  Op_RozmiarSzer INT,
  Op_RozmiarProfil INT,
  Op_RozmiarSrednica INT,
  Op_Nosnosc TEXT COLLATE NOCASE,
  Op_Predkosc TEXT COLLATE NOCASE,
  Op_ProdukcjaRok INT,
  Op_ProdukcjaMies INT,
  Op_DataZakupu DATETIME,
  Op_LimitKm INT,
  Op_LimitData DATETIME,
  Op_LimitLat INT,
  Op_PrzejechaneKm INT,
  Op_IlDniUzytkowania INT,
  Op_Zuzyta BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0,
  Op_DataWycofania DATETIME,
  Op_IlSzt INT,
  Op_CenaSzt CURRENCY,
  Op_WartKpl CURRENCY,
  Op_Bieznikowana BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE tblOponaZmiany (
  OpZmiana_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  OpPojazdId INT,
  OpZmana_OpZdejmowana INT,
  OpZmiana_Data DATETIME,
  OpZmiana_IlDni INT,
  OpZmiana_StanLicznika INT,
  OpZmiana_IlKm INT,
  OpZmiana_OpZalozona INT
);

-- Reminders and the scratch table the start page refills
CREATE TABLE tblPrzypomnienia (
  Przypomnij_Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Przypomnij_Nazwa TEXT COLLATE NOCASE,
  Przypomnij_IdPojazdu INT,
  Przypomnij_Przebieg INT,
  Przypomnij_Data DATETIME,
  Przypomnij_Notatka TEXT COLLATE NOCASE,
  Przypomnij_Wykonane BIT NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE tmpPrzypomnienia (
  Id INT PRIMARY KEY,
  Km DOUBLE,
  Dni DOUBLE,
  SrednioKmNaDz DOUBLE,
  KmNaDni DOUBLE,
  Pozostalo DOUBLE
);

-- Seeded rows: the three cost kinds
INSERT INTO tblKategorieKosztow (IdKatKoszt, NazwaKategorii, Poziom, IdNadKategorii, Poziom0Id) VALUES
  (1, 'Tankowanie', 0, 0, 1),
  (2, 'Serwisowanie', 0, 0, 2),
  (3, 'Koszt', 0, 0, 3);

-- Seeded rows: the lookup groups and their values
INSERT INTO tblGrupy (Kmb_Id, Kmb_Grupa, Kmb_Nazwa) VALUES
  (1, 'Grupa', 'Rodzaj pojazdu'),
  (2, 'Grupa', 'Status pojazdu'),
  (3, 'Grupa', 'Typ nadwozia'),
  (4, 'Grupa', 'Typ skrzyni biegów'),
  (5, 'Grupa', 'Rodzaj paliwa'),
  (6, 'Grupa', 'Dokument pojazdu'),
  (7, 'Grupa', 'Jednostka miary'),
  (8, 'Grupa', 'Grupa towaru'),
  (9, 'Grupa', 'Typ opony'),
  (10, 'Grupa', 'Waluta'),
  (11, 'Grupa', 'Styl jazdy'),
  (12, 'Waluta', 'PLN'),
  (13, 'Waluta', 'EUR'),
  (14, 'Jednostka miary', 'l'),
  (15, 'Jednostka miary', 'szt'),
  (16, 'Jednostka miary', 'kpl'),
  (17, 'Jednostka miary', 'usł'),
  (18, 'Grupa towaru', 'Paliwa'),
  (19, 'Grupa towaru', 'Oleje i płyny'),
  (20, 'Grupa towaru', 'Części'),
  (21, 'Grupa towaru', 'Usługi'),
  (22, 'Rodzaj paliwa', 'Benzyna'),
  (23, 'Rodzaj paliwa', 'Olej napędowy'),
  (24, 'Rodzaj paliwa', 'LPG'),
  (25, 'Rodzaj pojazdu', 'Samochód osobowy'),
  (26, 'Rodzaj pojazdu', 'Samochód dostawczy'),
  (27, 'Status pojazdu', 'Użytkowany'),
  (28, 'Status pojazdu', 'Sprzedany'),
  (29, 'Typ nadwozia', 'Hatchback'),
  (30, 'Typ nadwozia', 'Sedan'),
  (31, 'Typ nadwozia', 'Kombi'),
  (32, 'Typ nadwozia', 'SUV'),
  (33, 'Typ skrzyni biegów', 'Manualna'),
  (34, 'Typ skrzyni biegów', 'Automatyczna'),
  (35, 'Typ opony', 'Letnie'),
  (36, 'Typ opony', 'Zimowe'),
  (37, 'Typ opony', 'Całoroczne'),
  (38, 'Styl jazdy', 'Miasto'),
  (39, 'Styl jazdy', 'Mieszany'),
  (40, 'Styl jazdy', 'Trasa'),
  (41, 'Dokument pojazdu', 'Dowód rejestracyjny'),
  (42, 'Dokument pojazdu', 'Karta pojazdu');

-- Seeded rows: fuels under the cost kind Tankowanie
INSERT INTO tblTowary (Towar_Id, Towar_Nazwa, Towar_Grupa, Towar_Kategoria, Towar_jm, Towar_VAT) VALUES
  (1, 'Benzyna 95', 18, 1, 14, 0.23),
  (2, 'Olej napędowy', 18, 1, 14, 0.23),
  (3, 'LPG', 18, 1, 14, 0.23);
